Imports AlneLio.Company
Imports DevExpress.XtraReports
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports.UserDesigner
Imports System.Data.SqlClient

Partial Public Class frmReport
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim superToolTip512 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem511 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem511 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip513 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem512 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem512 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip514 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem513 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem513 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip515 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem514 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem514 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip516 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem515 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem515 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip517 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem516 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem516 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip518 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem517 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem517 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip519 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem518 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem518 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip520 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem519 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem519 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip521 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem520 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem520 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip522 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem521 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem521 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip523 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem522 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem522 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip524 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem523 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem523 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip525 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem524 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem524 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip526 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem525 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem525 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip527 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem526 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem526 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip528 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem527 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem527 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip529 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem528 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem528 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip530 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem529 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem529 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip531 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem530 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem530 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip532 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem531 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem531 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip533 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem532 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem532 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip534 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem533 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem533 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip535 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem534 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem534 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip536 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem535 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem535 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip537 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem536 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem536 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip538 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem537 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem537 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip539 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem538 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem538 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip540 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem539 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem539 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip541 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem540 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem540 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip542 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem541 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem541 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip543 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem542 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem542 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip544 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem543 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem543 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.CommandBarItem25.ItemShortcut = New DevExpress.XtraBars.BarShortcut((CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)))
        Me.CommandBarItem25.Name = "CommandBarItem25"
        superToolTip512.FixedTooltipWidth = True
        toolTipTitleItem511.Text = "Italic (Ctrl+I)"
        toolTipItem511.LeftIndent = 6
        toolTipItem511.Text = "Italicize the text."
        superToolTip512.Items.Add(toolTipTitleItem511)
        superToolTip512.Items.Add(toolTipItem511)
        superToolTip512.MaxWidth = 210
        Me.CommandBarItem25.SuperTip = superToolTip512
        Me.CommandBarItem26.Caption = "Underline"
        Me.CommandBarItem26.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.FontUnderline
        Me.CommandBarItem26.Description = Nothing
        Me.CommandBarItem26.Enabled = False
        Me.CommandBarItem26.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_FontUnderline, System.Drawing.Image)
        Me.CommandBarItem26.Id = 25
        Me.CommandBarItem26.ItemShortcut = New DevExpress.XtraBars.BarShortcut((CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)))
        Me.CommandBarItem26.Name = "CommandBarItem26"
        superToolTip513.FixedTooltipWidth = True
        toolTipTitleItem512.Text = "Underline (Ctrl+U)"
        toolTipItem512.LeftIndent = 6
        toolTipItem512.Text = "Underline hte selected text."
        superToolTip513.Items.Add(toolTipTitleItem512)
        superToolTip513.Items.Add(toolTipItem512)
        superToolTip513.MaxWidth = 210
        Me.CommandBarItem26.SuperTip = superToolTip513
        Me.CommandColorBarItem1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.CommandColorBarItem1.Caption = "Foreground Color"
        Me.CommandColorBarItem1.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.ForeColor
        Me.CommandColorBarItem1.Description = Nothing
        Me.CommandColorBarItem1.Enabled = False
        Me.CommandColorBarItem1.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_ForeColor, System.Drawing.Image)
        Me.CommandColorBarItem1.Id = 26
        Me.CommandColorBarItem1.Name = "CommandColorBarItem1"
        superToolTip514.FixedTooltipWidth = True
        toolTipTitleItem513.Text = "Foreground Color"
        toolTipItem513.LeftIndent = 6
        toolTipItem513.Text = "Change the text foreground color."
        superToolTip514.Items.Add(toolTipTitleItem513)
        superToolTip514.Items.Add(toolTipItem513)
        superToolTip514.MaxWidth = 210
        Me.CommandColorBarItem1.SuperTip = superToolTip514
        Me.CommandColorBarItem2.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.CommandColorBarItem2.Caption = "Background Color"
        Me.CommandColorBarItem2.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.BackColor
        Me.CommandColorBarItem2.Description = Nothing
        Me.CommandColorBarItem2.Enabled = False
        Me.CommandColorBarItem2.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_BackColor, System.Drawing.Image)
        Me.CommandColorBarItem2.Id = 27
        Me.CommandColorBarItem2.Name = "CommandColorBarItem2"
        superToolTip515.FixedTooltipWidth = True
        toolTipTitleItem514.Text = "Background Color"
        toolTipItem514.LeftIndent = 6
        toolTipItem514.Text = "Change the text background color."
        superToolTip515.Items.Add(toolTipTitleItem514)
        superToolTip515.Items.Add(toolTipItem514)
        superToolTip515.MaxWidth = 210
        Me.CommandColorBarItem2.SuperTip = superToolTip515
        Me.CommandBarItem27.Caption = "Align Text Left"
        Me.CommandBarItem27.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.JustifyLeft
        Me.CommandBarItem27.Description = Nothing
        Me.CommandBarItem27.Enabled = False
        Me.CommandBarItem27.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_JustifyLeft, System.Drawing.Image)
        Me.CommandBarItem27.Id = 28
        Me.CommandBarItem27.Name = "CommandBarItem27"
        superToolTip516.FixedTooltipWidth = True
        toolTipTitleItem515.Text = "Align Text Left"
        toolTipItem515.LeftIndent = 6
        toolTipItem515.Text = "Align text to the left."
        superToolTip516.Items.Add(toolTipTitleItem515)
        superToolTip516.Items.Add(toolTipItem515)
        superToolTip516.MaxWidth = 210
        Me.CommandBarItem27.SuperTip = superToolTip516
        Me.CommandBarItem28.Caption = "Center Text"
        Me.CommandBarItem28.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.JustifyCenter
        Me.CommandBarItem28.Description = Nothing
        Me.CommandBarItem28.Enabled = False
        Me.CommandBarItem28.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_JustifyCenter, System.Drawing.Image)
        Me.CommandBarItem28.Id = 29
        Me.CommandBarItem28.Name = "CommandBarItem28"
        superToolTip517.FixedTooltipWidth = True
        toolTipTitleItem516.Text = "Center Text"
        toolTipItem516.LeftIndent = 6
        toolTipItem516.Text = "Center text."
        superToolTip517.Items.Add(toolTipTitleItem516)
        superToolTip517.Items.Add(toolTipItem516)
        superToolTip517.MaxWidth = 210
        Me.CommandBarItem28.SuperTip = superToolTip517
        Me.CommandBarItem29.Caption = "Align Text Right"
        Me.CommandBarItem29.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.JustifyRight
        Me.CommandBarItem29.Description = Nothing
        Me.CommandBarItem29.Enabled = False
        Me.CommandBarItem29.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_JustifyRight, System.Drawing.Image)
        Me.CommandBarItem29.Id = 30
        Me.CommandBarItem29.Name = "CommandBarItem29"
        superToolTip518.FixedTooltipWidth = True
        toolTipTitleItem517.Text = "Align Text Right"
        toolTipItem517.LeftIndent = 6
        toolTipItem517.Text = "Align text to the right."
        superToolTip518.Items.Add(toolTipTitleItem517)
        superToolTip518.Items.Add(toolTipItem517)
        superToolTip518.MaxWidth = 210
        Me.CommandBarItem29.SuperTip = superToolTip518
        Me.CommandBarItem30.Caption = "Justify"
        Me.CommandBarItem30.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.JustifyJustify
        Me.CommandBarItem30.Description = Nothing
        Me.CommandBarItem30.Enabled = False
        Me.CommandBarItem30.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_JustifyJustify, System.Drawing.Image)
        Me.CommandBarItem30.Id = 31
        Me.CommandBarItem30.Name = "CommandBarItem30"
        superToolTip519.FixedTooltipWidth = True
        toolTipTitleItem518.Text = "Justify"
        toolTipItem518.LeftIndent = 6
        toolTipItem518.Text = "Align text to both the left and right sides, adding extra space between words as " & _
            "necessary."
        superToolTip519.Items.Add(toolTipTitleItem518)
        superToolTip519.Items.Add(toolTipItem518)
        superToolTip519.MaxWidth = 210
        Me.CommandBarItem30.SuperTip = superToolTip519
        Me.CommandBarItem31.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.CommandBarItem31.Caption = "New Report"
        Me.CommandBarItem31.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.NewReport
        Me.CommandBarItem31.Description = Nothing
        Me.CommandBarItem31.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_NewReport, System.Drawing.Image)
        Me.CommandBarItem31.Id = 32
        Me.CommandBarItem31.LargeGlyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_NewReportLarge, System.Drawing.Image)
        Me.CommandBarItem31.Name = "CommandBarItem31"
        superToolTip520.FixedTooltipWidth = True
        toolTipTitleItem519.Text = "New Blank Report"
        toolTipItem519.LeftIndent = 6
        toolTipItem519.Text = "Create a new blank report so that you can insert fields and controls and design " & _
            "a report."
        superToolTip520.Items.Add(toolTipTitleItem519)
        superToolTip520.Items.Add(toolTipItem519)
        superToolTip520.MaxWidth = 210
        Me.CommandBarItem31.SuperTip = superToolTip520
        Me.CommandBarItem32.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.CommandBarItem32.Caption = "Save"
        Me.CommandBarItem32.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SaveFile
        Me.CommandBarItem32.Description = Nothing
        Me.CommandBarItem32.Enabled = False
        Me.CommandBarItem32.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_SaveFile, System.Drawing.Image)
        Me.CommandBarItem32.Id = 33
        Me.CommandBarItem32.LargeGlyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_SaveFileLarge, System.Drawing.Image)
        Me.CommandBarItem32.Name = "CommandBarItem32"
        superToolTip521.FixedTooltipWidth = True
        toolTipTitleItem520.Text = "Save Report"
        toolTipItem520.LeftIndent = 6
        toolTipItem520.Text = "Save a report."
        superToolTip521.Items.Add(toolTipTitleItem520)
        superToolTip521.Items.Add(toolTipItem520)
        superToolTip521.MaxWidth = 210
        Me.CommandBarItem32.SuperTip = superToolTip521
        Me.CommandBarItem33.Caption = "New Report"
        Me.CommandBarItem33.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.NewReport
        Me.CommandBarItem33.Description = Nothing
        Me.CommandBarItem33.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_NewReport, System.Drawing.Image)
        Me.CommandBarItem33.Id = 34
        Me.CommandBarItem33.ItemShortcut = New DevExpress.XtraBars.BarShortcut((CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)))
        Me.CommandBarItem33.LargeGlyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_NewReportLarge, System.Drawing.Image)
        Me.CommandBarItem33.Name = "CommandBarItem33"
        superToolTip522.FixedTooltipWidth = True
        toolTipTitleItem521.Text = "New Blank Report (Ctrl+N)"
        toolTipItem521.LeftIndent = 6
        toolTipItem521.Text = "Create a new blank report so that you can insert fields and controls and design " & _
            "a report."
        superToolTip522.Items.Add(toolTipTitleItem521)
        superToolTip522.Items.Add(toolTipItem521)
        superToolTip522.MaxWidth = 210
        Me.CommandBarItem33.SuperTip = superToolTip522
        Me.CommandBarItem34.Caption = "New Report with Wizard..."
        Me.CommandBarItem34.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.NewReportWizard
        Me.CommandBarItem34.Description = Nothing
        Me.CommandBarItem34.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_NewReportWizard, System.Drawing.Image)
        Me.CommandBarItem34.Id = 35
        Me.CommandBarItem34.ItemShortcut = New DevExpress.XtraBars.BarShortcut((CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)))
        Me.CommandBarItem34.LargeGlyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_NewReportWizardLarge, System.Drawing.Image)
        Me.CommandBarItem34.Name = "CommandBarItem34"
        superToolTip523.FixedTooltipWidth = True
        toolTipTitleItem522.Text = "New Report with Wizard (Ctrl+W)"
        toolTipItem522.LeftIndent = 6
        toolTipItem522.Text = "Launch the report wizard which helps you to create simple, customized reports."
        superToolTip523.Items.Add(toolTipTitleItem522)
        superToolTip523.Items.Add(toolTipItem522)
        superToolTip523.MaxWidth = 210
        Me.CommandBarItem34.SuperTip = superToolTip523
        Me.CommandBarItem35.Caption = "Open..."
        Me.CommandBarItem35.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.OpenFile
        Me.CommandBarItem35.Description = Nothing
        Me.CommandBarItem35.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_OpenFile, System.Drawing.Image)
        Me.CommandBarItem35.Id = 36
        Me.CommandBarItem35.ItemShortcut = New DevExpress.XtraBars.BarShortcut((CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)))
        Me.CommandBarItem35.LargeGlyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_OpenFileLarge, System.Drawing.Image)
        Me.CommandBarItem35.Name = "CommandBarItem35"
        superToolTip524.FixedTooltipWidth = True
        toolTipTitleItem523.Text = "Open Report (Ctrl+O)"
        toolTipItem523.LeftIndent = 6
        toolTipItem523.Text = "Open a report."
        superToolTip524.Items.Add(toolTipTitleItem523)
        superToolTip524.Items.Add(toolTipItem523)
        superToolTip524.MaxWidth = 210
        Me.CommandBarItem35.SuperTip = superToolTip524
        Me.CommandBarItem36.Caption = "Save"
        Me.CommandBarItem36.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SaveFile
        Me.CommandBarItem36.Description = Nothing
        Me.CommandBarItem36.Enabled = False
        Me.CommandBarItem36.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_SaveFile, System.Drawing.Image)
        Me.CommandBarItem36.Id = 37
        Me.CommandBarItem36.ItemShortcut = New DevExpress.XtraBars.BarShortcut((CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)))
        Me.CommandBarItem36.LargeGlyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_SaveFileLarge, System.Drawing.Image)
        Me.CommandBarItem36.Name = "CommandBarItem36"
        superToolTip525.FixedTooltipWidth = True
        toolTipTitleItem524.Text = "Save Report (Ctrl+S)"
        toolTipItem524.LeftIndent = 6
        toolTipItem524.Text = "Save a report."
        superToolTip525.Items.Add(toolTipTitleItem524)
        superToolTip525.Items.Add(toolTipItem524)
        superToolTip525.MaxWidth = 210
        Me.CommandBarItem36.SuperTip = superToolTip525
        Me.CommandBarItem37.Caption = "Save As..."
        Me.CommandBarItem37.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.SaveFileAs
        Me.CommandBarItem37.Description = Nothing
        Me.CommandBarItem37.Enabled = False
        Me.CommandBarItem37.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_SaveFileAs, System.Drawing.Image)
        Me.CommandBarItem37.Id = 38
        Me.CommandBarItem37.LargeGlyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_SaveFileAsLarge, System.Drawing.Image)
        Me.CommandBarItem37.Name = "CommandBarItem37"
        superToolTip526.FixedTooltipWidth = True
        toolTipTitleItem525.Text = "Save Report As"
        toolTipItem525.LeftIndent = 6
        toolTipItem525.Text = "Save a report with a new name."
        superToolTip526.Items.Add(toolTipTitleItem525)
        superToolTip526.Items.Add(toolTipItem525)
        superToolTip526.MaxWidth = 210
        Me.CommandBarItem37.SuperTip = superToolTip526
        Me.CommandBarItem38.Caption = "Cut"
        Me.CommandBarItem38.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Cut
        Me.CommandBarItem38.Description = Nothing
        Me.CommandBarItem38.Enabled = False
        Me.CommandBarItem38.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_Cut, System.Drawing.Image)
        Me.CommandBarItem38.Id = 39
        Me.CommandBarItem38.ItemShortcut = New DevExpress.XtraBars.BarShortcut((CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)))
        Me.CommandBarItem38.LargeGlyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_CutLarge, System.Drawing.Image)
        Me.CommandBarItem38.Name = "CommandBarItem38"
        superToolTip527.FixedTooltipWidth = True
        toolTipTitleItem526.Text = "Cut (Ctrl+X)"
        toolTipItem526.LeftIndent = 6
        toolTipItem526.Text = "Cut the selected controls from the report and put them on the Clipboard."
        superToolTip527.Items.Add(toolTipTitleItem526)
        superToolTip527.Items.Add(toolTipItem526)
        superToolTip527.MaxWidth = 210
        Me.CommandBarItem38.SuperTip = superToolTip527
        Me.CommandBarItem39.Caption = "Copy"
        Me.CommandBarItem39.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Copy
        Me.CommandBarItem39.Description = Nothing
        Me.CommandBarItem39.Enabled = False
        Me.CommandBarItem39.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_Copy, System.Drawing.Image)
        Me.CommandBarItem39.Id = 40
        Me.CommandBarItem39.ItemShortcut = New DevExpress.XtraBars.BarShortcut((CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)))
        Me.CommandBarItem39.LargeGlyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_CopyLarge, System.Drawing.Image)
        Me.CommandBarItem39.Name = "CommandBarItem39"
        superToolTip528.FixedTooltipWidth = True
        toolTipTitleItem527.Text = "Copy (Ctrl+C)"
        toolTipItem527.LeftIndent = 6
        toolTipItem527.Text = "Copy the selected controls and put them on the Clipboard."
        superToolTip528.Items.Add(toolTipTitleItem527)
        superToolTip528.Items.Add(toolTipItem527)
        superToolTip528.MaxWidth = 210
        Me.CommandBarItem39.SuperTip = superToolTip528
        Me.CommandBarItem40.Caption = "Paste"
        Me.CommandBarItem40.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Paste
        Me.CommandBarItem40.Description = Nothing
        Me.CommandBarItem40.Enabled = False
        Me.CommandBarItem40.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_Paste, System.Drawing.Image)
        Me.CommandBarItem40.Id = 41
        Me.CommandBarItem40.ItemShortcut = New DevExpress.XtraBars.BarShortcut((CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)))
        Me.CommandBarItem40.LargeGlyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_PasteLarge, System.Drawing.Image)
        Me.CommandBarItem40.Name = "CommandBarItem40"
        superToolTip529.FixedTooltipWidth = True
        toolTipTitleItem528.Text = "Paste (Ctrl+V)"
        toolTipItem528.LeftIndent = 6
        toolTipItem528.Text = "Paste the contents of the Clipboard."
        superToolTip529.Items.Add(toolTipTitleItem528)
        superToolTip529.Items.Add(toolTipItem528)
        superToolTip529.MaxWidth = 210
        Me.CommandBarItem40.SuperTip = superToolTip529
        Me.CommandBarItem41.Caption = "Undo"
        Me.CommandBarItem41.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Undo
        Me.CommandBarItem41.Description = Nothing
        Me.CommandBarItem41.Enabled = False
        Me.CommandBarItem41.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_Undo, System.Drawing.Image)
        Me.CommandBarItem41.Id = 42
        Me.CommandBarItem41.ItemShortcut = New DevExpress.XtraBars.BarShortcut((CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)))
        Me.CommandBarItem41.LargeGlyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_UndoLarge, System.Drawing.Image)
        Me.CommandBarItem41.Name = "CommandBarItem41"
        superToolTip530.FixedTooltipWidth = True
        toolTipTitleItem529.Text = "Undo (Ctrl+Z)"
        toolTipItem529.LeftIndent = 6
        toolTipItem529.Text = "Undo the last operation."
        superToolTip530.Items.Add(toolTipTitleItem529)
        superToolTip530.Items.Add(toolTipItem529)
        superToolTip530.MaxWidth = 210
        Me.CommandBarItem41.SuperTip = superToolTip530
        Me.CommandBarItem42.Caption = "Redo"
        Me.CommandBarItem42.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Redo
        Me.CommandBarItem42.Description = Nothing
        Me.CommandBarItem42.Enabled = False
        Me.CommandBarItem42.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_Redo, System.Drawing.Image)
        Me.CommandBarItem42.Id = 43
        Me.CommandBarItem42.ItemShortcut = New DevExpress.XtraBars.BarShortcut((CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)))
        Me.CommandBarItem42.LargeGlyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_RedoLarge, System.Drawing.Image)
        Me.CommandBarItem42.Name = "CommandBarItem42"
        superToolTip531.FixedTooltipWidth = True
        toolTipTitleItem530.Text = "Redo (Ctrl+Y)"
        toolTipItem530.LeftIndent = 6
        toolTipItem530.Text = "Redo the last operation."
        superToolTip531.Items.Add(toolTipTitleItem530)
        superToolTip531.Items.Add(toolTipItem530)
        superToolTip531.MaxWidth = 210
        Me.CommandBarItem42.SuperTip = superToolTip531
        Me.CommandBarItem43.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.CommandBarItem43.Caption = "Zoom"
        Me.CommandBarItem43.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.Zoom
        Me.CommandBarItem43.Description = Nothing
        Me.CommandBarItem43.Enabled = False
        Me.CommandBarItem43.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_Zoom, System.Drawing.Image)
        Me.CommandBarItem43.Id = 44
        Me.CommandBarItem43.LargeGlyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_ZoomLarge, System.Drawing.Image)
        Me.CommandBarItem43.Name = "CommandBarItem43"
        superToolTip532.FixedTooltipWidth = True
        toolTipTitleItem531.Text = "Zoom"
        toolTipItem531.LeftIndent = 6
        toolTipItem531.Text = "Change the zoom level of the document designer."
        superToolTip532.Items.Add(toolTipTitleItem531)
        superToolTip532.Items.Add(toolTipItem531)
        superToolTip532.MaxWidth = 210
        Me.CommandBarItem43.SuperTip = superToolTip532
        Me.CommandBarItem44.Caption = "Zoom In"
        Me.CommandBarItem44.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.ZoomIn
        Me.CommandBarItem44.Description = Nothing
        Me.CommandBarItem44.Enabled = False
        Me.CommandBarItem44.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_ZoomIn, System.Drawing.Image)
        Me.CommandBarItem44.Id = 45
        Me.CommandBarItem44.ItemShortcut = New DevExpress.XtraBars.BarShortcut((CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Add), System.Windows.Forms.Keys)))
        Me.CommandBarItem44.LargeGlyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_ZoomInLarge, System.Drawing.Image)
        Me.CommandBarItem44.Name = "CommandBarItem44"
        superToolTip533.FixedTooltipWidth = True
        toolTipTitleItem532.Text = "Zoom In (Ctrl+Add)"
        toolTipItem532.LeftIndent = 6
        toolTipItem532.Text = "Zoom in to get a close-up view of the report."
        superToolTip533.Items.Add(toolTipTitleItem532)
        superToolTip533.Items.Add(toolTipItem532)
        superToolTip533.MaxWidth = 210
        Me.CommandBarItem44.SuperTip = superToolTip533
        Me.CommandBarItem45.Caption = "Zoom Out"
        Me.CommandBarItem45.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.ZoomOut
        Me.CommandBarItem45.Description = Nothing
        Me.CommandBarItem45.Enabled = False
        Me.CommandBarItem45.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_ZoomOut, System.Drawing.Image)
        Me.CommandBarItem45.Id = 46
        Me.CommandBarItem45.ItemShortcut = New DevExpress.XtraBars.BarShortcut((CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Subtract), System.Windows.Forms.Keys)))
        Me.CommandBarItem45.LargeGlyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_ZoomOutLarge, System.Drawing.Image)
        Me.CommandBarItem45.Name = "CommandBarItem45"
        superToolTip534.FixedTooltipWidth = True
        toolTipTitleItem533.Text = "Zoom Out (Ctrl+Subtract)"
        toolTipItem533.LeftIndent = 6
        toolTipItem533.Text = "Zoom out to see more of the report at a reduced size."
        superToolTip534.Items.Add(toolTipTitleItem533)
        superToolTip534.Items.Add(toolTipItem533)
        superToolTip534.MaxWidth = 210
        Me.CommandBarItem45.SuperTip = superToolTip534
        Me.BarEditItem1.Description = Nothing
        Me.BarEditItem1.Edit = Me.RecentlyUsedItemsComboBox1
        Me.BarEditItem1.Id = 47
        Me.BarEditItem1.Name = "BarEditItem1"
        superToolTip535.FixedTooltipWidth = True
        toolTipTitleItem534.Text = "Font"
        toolTipItem534.LeftIndent = 6
        toolTipItem534.Text = "Change the font face."
        superToolTip535.Items.Add(toolTipTitleItem534)
        superToolTip535.Items.Add(toolTipItem534)
        superToolTip535.MaxWidth = 210
        Me.BarEditItem1.SuperTip = superToolTip535
        Me.BarEditItem1.Width = 140
        Me.BarEditItem2.Description = Nothing
        Me.BarEditItem2.Edit = Me.DesignRepositoryItemComboBox1
        Me.BarEditItem2.Id = 48
        Me.BarEditItem2.Name = "BarEditItem2"
        superToolTip536.FixedTooltipWidth = True
        toolTipTitleItem535.Text = "Font Size"
        toolTipItem535.LeftIndent = 6
        toolTipItem535.Text = "Change the font size."
        superToolTip536.Items.Add(toolTipTitleItem535)
        superToolTip536.Items.Add(toolTipItem535)
        superToolTip536.MaxWidth = 210
        Me.BarEditItem2.SuperTip = superToolTip536
        Me.BarDockPanelsListItem1.Caption = "Windows"
        Me.BarDockPanelsListItem1.Description = Nothing
        Me.BarDockPanelsListItem1.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_Windows, System.Drawing.Image)
        Me.BarDockPanelsListItem1.Id = 49
        Me.BarDockPanelsListItem1.LargeGlyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_WindowsLarge, System.Drawing.Image)
        Me.BarDockPanelsListItem1.Name = "BarDockPanelsListItem1"
        Me.BarDockPanelsListItem1.ShowCustomizationItem = False
        Me.BarDockPanelsListItem1.ShowDockPanels = True
        Me.BarDockPanelsListItem1.ShowToolbars = False
        superToolTip537.FixedTooltipWidth = True
        toolTipTitleItem536.Text = "Show/Hide Windows"
        toolTipItem536.LeftIndent = 6
        toolTipItem536.Text = "Show or hide the Tool Box, Report Explorer, Field List and Property Grid windows." & _
            ""
        superToolTip537.Items.Add(toolTipTitleItem536)
        superToolTip537.Items.Add(toolTipItem536)
        superToolTip537.MaxWidth = 210
        Me.BarDockPanelsListItem1.SuperTip = superToolTip537
        Me.CommandBarItem46.Caption = "Back"
        Me.CommandBarItem46.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HtmlBackward
        Me.CommandBarItem46.Description = Nothing
        Me.CommandBarItem46.Enabled = False
        Me.CommandBarItem46.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_HtmlBackward, System.Drawing.Image)
        Me.CommandBarItem46.Id = 50
        Me.CommandBarItem46.LargeGlyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_HtmlBackwardLarge, System.Drawing.Image)
        Me.CommandBarItem46.Name = "CommandBarItem46"
        superToolTip538.FixedTooltipWidth = True
        toolTipTitleItem537.Text = "Back"
        toolTipItem537.LeftIndent = 6
        toolTipItem537.Text = "Move back to the previous page."
        superToolTip538.Items.Add(toolTipTitleItem537)
        superToolTip538.Items.Add(toolTipItem537)
        superToolTip538.MaxWidth = 210
        Me.CommandBarItem46.SuperTip = superToolTip538
        Me.CommandBarItem47.Caption = "Forward"
        Me.CommandBarItem47.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HtmlForward
        Me.CommandBarItem47.Description = Nothing
        Me.CommandBarItem47.Enabled = False
        Me.CommandBarItem47.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_HtmlForward, System.Drawing.Image)
        Me.CommandBarItem47.Id = 51
        Me.CommandBarItem47.LargeGlyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_HtmlForwardLarge, System.Drawing.Image)
        Me.CommandBarItem47.Name = "CommandBarItem47"
        superToolTip539.FixedTooltipWidth = True
        toolTipTitleItem538.Text = "Forward"
        toolTipItem538.LeftIndent = 6
        toolTipItem538.Text = "Move forward to the next page."
        superToolTip539.Items.Add(toolTipTitleItem538)
        superToolTip539.Items.Add(toolTipItem538)
        superToolTip539.MaxWidth = 210
        Me.CommandBarItem47.SuperTip = superToolTip539
        Me.CommandBarItem48.Caption = "Home"
        Me.CommandBarItem48.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HtmlHome
        Me.CommandBarItem48.Description = Nothing
        Me.CommandBarItem48.Enabled = False
        Me.CommandBarItem48.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_HtmlHome, System.Drawing.Image)
        Me.CommandBarItem48.Id = 52
        Me.CommandBarItem48.LargeGlyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_HtmlHomeLarge, System.Drawing.Image)
        Me.CommandBarItem48.Name = "CommandBarItem48"
        superToolTip540.FixedTooltipWidth = True
        toolTipTitleItem539.Text = "Home"
        toolTipItem539.LeftIndent = 6
        toolTipItem539.Text = "Display the home page."
        superToolTip540.Items.Add(toolTipTitleItem539)
        superToolTip540.Items.Add(toolTipItem539)
        superToolTip540.MaxWidth = 210
        Me.CommandBarItem48.SuperTip = superToolTip540
        Me.CommandBarItem49.Caption = "Refresh"
        Me.CommandBarItem49.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HtmlRefresh
        Me.CommandBarItem49.Description = Nothing
        Me.CommandBarItem49.Enabled = False
        Me.CommandBarItem49.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_HtmlRefresh, System.Drawing.Image)
        Me.CommandBarItem49.Id = 53
        Me.CommandBarItem49.LargeGlyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_HtmlRefreshLarge, System.Drawing.Image)
        Me.CommandBarItem49.Name = "CommandBarItem49"
        superToolTip541.FixedTooltipWidth = True
        toolTipTitleItem540.Text = "Refresh"
        toolTipItem540.LeftIndent = 6
        toolTipItem540.Text = "Refresh this page."
        superToolTip541.Items.Add(toolTipTitleItem540)
        superToolTip541.Items.Add(toolTipItem540)
        superToolTip541.MaxWidth = 210
        Me.CommandBarItem49.SuperTip = superToolTip541
        Me.CommandBarItem50.Caption = "Find"
        Me.CommandBarItem50.Command = DevExpress.XtraReports.UserDesigner.ReportCommand.HtmlFind
        Me.CommandBarItem50.Description = Nothing
        Me.CommandBarItem50.Enabled = False
        Me.CommandBarItem50.Glyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_HtmlFind, System.Drawing.Image)
        Me.CommandBarItem50.Id = 54
        Me.CommandBarItem50.LargeGlyph = CType(XRDesignRibbonControllerResources.RibbonUserDesigner_HtmlFindLarge, System.Drawing.Image)
        Me.CommandBarItem50.Name = "CommandBarItem50"
        superToolTip542.FixedTooltipWidth = True
        toolTipTitleItem541.Text = "Find"
        toolTipItem541.LeftIndent = 6
        toolTipItem541.Text = "Find the text on this page."
        superToolTip542.Items.Add(toolTipTitleItem541)
        superToolTip542.Items.Add(toolTipItem541)
        superToolTip542.MaxWidth = 210
        Me.CommandBarItem50.SuperTip = superToolTip542
        Me.XrDesignBarButtonGroup1.Id = 55
        Me.XrDesignBarButtonGroup1.ItemLinks.Add(Me.CommandColorBarItem2)
        Me.XrDesignBarButtonGroup1.ItemLinks.Add(Me.CommandColorBarItem1)
        Me.XrDesignBarButtonGroup1.Name = "XrDesignBarButtonGroup1"
        Me.XrDesignBarButtonGroup2.Id = 56
        Me.XrDesignBarButtonGroup2.ItemLinks.Add(Me.CommandBarItem24)
        Me.XrDesignBarButtonGroup2.ItemLinks.Add(Me.CommandBarItem25)
        Me.XrDesignBarButtonGroup2.ItemLinks.Add(Me.CommandBarItem26)
        Me.XrDesignBarButtonGroup2.Name = "XrDesignBarButtonGroup2"
        Me.XrDesignBarButtonGroup3.Id = 57
        Me.XrDesignBarButtonGroup3.ItemLinks.Add(Me.CommandBarItem27)
        Me.XrDesignBarButtonGroup3.ItemLinks.Add(Me.CommandBarItem28)
        Me.XrDesignBarButtonGroup3.ItemLinks.Add(Me.CommandBarItem29)
        Me.XrDesignBarButtonGroup3.ItemLinks.Add(Me.CommandBarItem30)
        Me.XrDesignBarButtonGroup3.Name = "XrDesignBarButtonGroup3"
        Me.XrDesignBarButtonGroup4.Id = 58
        Me.XrDesignBarButtonGroup4.ItemLinks.Add(Me.CommandBarItem1)
        Me.XrDesignBarButtonGroup4.ItemLinks.Add(Me.CommandBarItem2)
        Me.XrDesignBarButtonGroup4.ItemLinks.Add(Me.CommandBarItem3)
        Me.XrDesignBarButtonGroup4.ItemLinks.Add(Me.CommandBarItem4)
        Me.XrDesignBarButtonGroup4.Name = "XrDesignBarButtonGroup4"
        Me.XrDesignBarButtonGroup5.Id = 59
        Me.XrDesignBarButtonGroup5.ItemLinks.Add(Me.CommandBarItem5)
        Me.XrDesignBarButtonGroup5.ItemLinks.Add(Me.CommandBarItem6)
        Me.XrDesignBarButtonGroup5.ItemLinks.Add(Me.CommandBarItem7)
        Me.XrDesignBarButtonGroup5.Name = "XrDesignBarButtonGroup5"
        Me.XrDesignBarButtonGroup6.Id = 60
        Me.XrDesignBarButtonGroup6.ItemLinks.Add(Me.CommandBarItem9)
        Me.XrDesignBarButtonGroup6.ItemLinks.Add(Me.CommandBarItem8)
        Me.XrDesignBarButtonGroup6.ItemLinks.Add(Me.CommandBarItem10)
        Me.XrDesignBarButtonGroup6.ItemLinks.Add(Me.CommandBarItem11)
        Me.XrDesignBarButtonGroup6.Name = "XrDesignBarButtonGroup6"
        Me.XrDesignBarButtonGroup7.Id = 61
        Me.XrDesignBarButtonGroup7.ItemLinks.Add(Me.CommandBarItem12)
        Me.XrDesignBarButtonGroup7.ItemLinks.Add(Me.CommandBarItem13)
        Me.XrDesignBarButtonGroup7.ItemLinks.Add(Me.CommandBarItem14)
        Me.XrDesignBarButtonGroup7.ItemLinks.Add(Me.CommandBarItem15)
        Me.XrDesignBarButtonGroup7.Name = "XrDesignBarButtonGroup7"
        Me.XrDesignBarButtonGroup8.Id = 62
        Me.XrDesignBarButtonGroup8.ItemLinks.Add(Me.CommandBarItem16)
        Me.XrDesignBarButtonGroup8.ItemLinks.Add(Me.CommandBarItem17)
        Me.XrDesignBarButtonGroup8.ItemLinks.Add(Me.CommandBarItem18)
        Me.XrDesignBarButtonGroup8.ItemLinks.Add(Me.CommandBarItem19)
        Me.XrDesignBarButtonGroup8.Name = "XrDesignBarButtonGroup8"
        Me.XrDesignBarButtonGroup9.Id = 63
        Me.XrDesignBarButtonGroup9.ItemLinks.Add(Me.CommandBarItem20)
        Me.XrDesignBarButtonGroup9.ItemLinks.Add(Me.CommandBarItem21)
        Me.XrDesignBarButtonGroup9.ItemLinks.Add(Me.CommandBarItem22)
        Me.XrDesignBarButtonGroup9.ItemLinks.Add(Me.CommandBarItem23)
        Me.XrDesignBarButtonGroup9.Name = "XrDesignBarButtonGroup9"
        Me.PrintPreviewBarItem1.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
        Me.PrintPreviewBarItem1.Caption = "Bookmarks"
        Me.PrintPreviewBarItem1.Command = DevExpress.XtraPrinting.PrintingSystemCommand.DocumentMap
        Me.PrintPreviewBarItem1.Description = Nothing
        Me.PrintPreviewBarItem1.Enabled = False
        Me.PrintPreviewBarItem1.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_DocumentMap, System.Drawing.Image)
        Me.PrintPreviewBarItem1.Id = 0
        Me.PrintPreviewBarItem1.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_DocumentMapLarge, System.Drawing.Image)
        Me.PrintPreviewBarItem1.Name = "PrintPreviewBarItem1"
        superToolTip543.FixedTooltipWidth = True
        toolTipTitleItem542.Text = "Document Map"
        toolTipItem542.LeftIndent = 6
        toolTipItem542.Text = "Open the Document Map, which allows you to navigate through a structural view of" & _
            " the document."
        superToolTip543.Items.Add(toolTipTitleItem542)
        superToolTip543.Items.Add(toolTipItem542)
        superToolTip543.MaxWidth = 210
        Me.PrintPreviewBarItem1.SuperTip = superToolTip543
        Me.PrintPreviewBarItem2.Caption = "Find"
        Me.PrintPreviewBarItem2.Command = DevExpress.XtraPrinting.PrintingSystemCommand.Find
        Me.PrintPreviewBarItem2.Description = Nothing
        Me.PrintPreviewBarItem2.Enabled = False
        Me.PrintPreviewBarItem2.Glyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_Find, System.Drawing.Image)
        Me.PrintPreviewBarItem2.Id = 1
        Me.PrintPreviewBarItem2.LargeGlyph = CType(PrintRibbonControllerResources.RibbonPrintPreview_FindLarge, System.Drawing.Image)
        Me.PrintPreviewBarItem2.Name = "PrintPreviewBarItem2"
        superToolTip544.FixedTooltipWidth = True
        toolTipTitleItem543.Text = "Find"
        toolTipItem543.LeftIndent = 6
        toolTipItem543.Text = "Show the Find dialog to find text in the document."
        superToolTip544.Items.Add(toolTipTitleItem543)
        superToolTip544.Items.Add(toolTipItem543)
        superToolTip544.MaxWidth = 210
        Me.PrintPreviewBarItem2.SuperTip = superToolTip544
        Me.PrintPreviewBarItem3.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.Check
    End Sub

End Class
