<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChart
    Inherits frmDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.itmNew = New DevExpress.XtraBars.BarButtonItem
        Me.itmSave = New DevExpress.XtraBars.BarButtonItem
        Me.itmDelete = New DevExpress.XtraBars.BarButtonItem
        Me.itmClose = New DevExpress.XtraBars.BarButtonItem
        Me.ApplicationMenu1 = New DevExpress.XtraBars.Ribbon.ApplicationMenu(Me.components)
        Me.itmDetails = New DevExpress.XtraBars.BarButtonItem
        Me.itmWizard = New DevExpress.XtraBars.BarButtonItem
        Me.Export = New DevExpress.XtraBars.BarButtonItem
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.itmExportHTML = New DevExpress.XtraBars.BarButtonItem
        Me.itmExportMHT = New DevExpress.XtraBars.BarButtonItem
        Me.itmExportPDF = New DevExpress.XtraBars.BarButtonItem
        Me.itmExportExcel = New DevExpress.XtraBars.BarButtonItem
        Me.UiChart1 = New AlneLio.RealEstate.BelnoZo.uiChart
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClientPanel.SuspendLayout()
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonStatusBar
        '
        Me.RibbonStatusBar.Location = New System.Drawing.Point(0, 529)
        Me.RibbonStatusBar.Size = New System.Drawing.Size(727, 25)
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmNew)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmDetails)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmWizard)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmSave)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmDelete)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.itmClose)
        '
        'RibbonControl
        '
        Me.RibbonControl.ApplicationButtonDropDownControl = Me.ApplicationMenu1
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.itmNew, Me.itmDetails, Me.itmWizard, Me.itmSave, Me.itmDelete, Me.itmClose, Me.Export, Me.itmExportExcel, Me.itmExportPDF, Me.itmExportHTML, Me.itmExportMHT})
        Me.RibbonControl.MaxItemId = 15
        Me.RibbonControl.Size = New System.Drawing.Size(727, 143)
        '
        'RibbonControl.Toolbar
        '
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmNew)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmSave)
        Me.RibbonControl.Toolbar.ItemLinks.Add(Me.itmClose)
        '
        'ClientPanel
        '
        Me.ClientPanel.Controls.Add(Me.UiChart1)
        Me.ClientPanel.Location = New System.Drawing.Point(0, 143)
        Me.ClientPanel.Size = New System.Drawing.Size(727, 386)
        '
        'itmNew
        '
        Me.itmNew.Caption = "New"
        Me.itmNew.Description = "Create new chart"
        Me.itmNew.Glyph = My.Resources.Resources.New16
        Me.itmNew.Id = 4
        Me.itmNew.LargeGlyph = My.Resources.Resources.New32
        Me.itmNew.Name = "itmNew"
        '
        'itmSave
        '
        Me.itmSave.Caption = "Save"
        Me.itmSave.Description = "Save changes"
        Me.itmSave.Glyph = My.Resources.Resources.Save16
        Me.itmSave.Id = 5
        Me.itmSave.LargeGlyph = My.Resources.Resources.Save32
        Me.itmSave.Name = "itmSave"
        '
        'itmDelete
        '
        Me.itmDelete.Caption = "Delete"
        Me.itmDelete.Description = "Deletes current chart"
        Me.itmDelete.Id = 6
        Me.itmDelete.LargeGlyph = My.Resources.Resources.Delete32
        Me.itmDelete.Name = "itmDelete"
        '
        'itmClose
        '
        Me.itmClose.Caption = "Close"
        Me.itmClose.Description = "Closes form"
        Me.itmClose.Glyph = My.Resources.Resources.Close16
        Me.itmClose.Id = 7
        Me.itmClose.LargeGlyph = My.Resources.Resources.Close32
        Me.itmClose.Name = "itmClose"
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.BottomPaneControlContainer = Nothing
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmNew)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmDetails)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmSave)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmWizard, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.Export)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmDelete, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmClose)
        Me.ApplicationMenu1.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.LargeImagesTextDescription
        Me.ApplicationMenu1.Name = "ApplicationMenu1"
        Me.ApplicationMenu1.Ribbon = Me.RibbonControl
        Me.ApplicationMenu1.RightPaneControlContainer = Nothing
        Me.ApplicationMenu1.RightPaneWidth = 240
        Me.ApplicationMenu1.ShowRightPane = True
        '
        'itmDetails
        '
        Me.itmDetails.Caption = "Details"
        Me.itmDetails.Description = "Open details"
        Me.itmDetails.Id = 13
        Me.itmDetails.LargeGlyph = My.Resources.Resources.DocProp321
        Me.itmDetails.Name = "itmDetails"
        '
        'itmWizard
        '
        Me.itmWizard.Caption = "Wizard"
        Me.itmWizard.Description = "Open chart wizard"
        Me.itmWizard.Id = 14
        Me.itmWizard.LargeGlyph = My.Resources.Resources.Wizard32
        Me.itmWizard.Name = "itmWizard"
        '
        'Export
        '
        Me.Export.ActAsDropDown = True
        Me.Export.ButtonStyle = DevExpress.XtraBars.BarButtonStyle.DropDown
        Me.Export.Caption = "Export"
        Me.Export.Description = "Exports chart to various formats"
        Me.Export.DropDownControl = Me.PopupMenu1
        Me.Export.Id = 8
        Me.Export.LargeGlyph = My.Resources.Resources.Export32
        Me.Export.Name = "Export"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.ItemLinks.Add(Me.itmExportHTML)
        Me.PopupMenu1.ItemLinks.Add(Me.itmExportMHT)
        Me.PopupMenu1.ItemLinks.Add(Me.itmExportPDF)
        Me.PopupMenu1.ItemLinks.Add(Me.itmExportExcel)
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.RibbonControl
        '
        'itmExportHTML
        '
        Me.itmExportHTML.Caption = "HTML"
        Me.itmExportHTML.Description = "Exports chart to HTML"
        Me.itmExportHTML.Id = 11
        Me.itmExportHTML.LargeGlyph = My.Resources.Resources.HTMLfile32
        Me.itmExportHTML.Name = "itmExportHTML"
        '
        'itmExportMHT
        '
        Me.itmExportMHT.Caption = "MHT"
        Me.itmExportMHT.Description = "Exports chart to MHT"
        Me.itmExportMHT.Id = 12
        Me.itmExportMHT.LargeGlyph = My.Resources.Resources.MHTFile32
        Me.itmExportMHT.Name = "itmExportMHT"
        '
        'itmExportPDF
        '
        Me.itmExportPDF.Caption = "PDF"
        Me.itmExportPDF.Description = "Exports chart to PDF"
        Me.itmExportPDF.Id = 10
        Me.itmExportPDF.Name = "itmExportPDF"
        '
        'itmExportExcel
        '
        Me.itmExportExcel.Caption = "Excel"
        Me.itmExportExcel.Description = "Exports chart to excel"
        Me.itmExportExcel.Id = 9
        Me.itmExportExcel.Name = "itmExportExcel"
        '
        'UiChart1
        '
        Me.UiChart1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UiChart1.Chart = Nothing
        Me.UiChart1.Location = New System.Drawing.Point(40, 35)
        Me.UiChart1.Name = "UiChart1"
        Me.UiChart1.Size = New System.Drawing.Size(644, 318)
        Me.UiChart1.TabIndex = 0
        '
        'frmChart
        '
        Me.ClientSize = New System.Drawing.Size(727, 554)
        Me.Name = "frmChart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chart"
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        CType(Me.ClientPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClientPanel.ResumeLayout(False)
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents itmNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmClose As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ApplicationMenu1 As DevExpress.XtraBars.Ribbon.ApplicationMenu
    Friend WithEvents Export As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu1 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmExportHTML As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmExportMHT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmExportPDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmExportExcel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmDetails As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UiChart1 As AlneLio.RealEstate.BelnoZo.uiChart
    Friend WithEvents itmWizard As DevExpress.XtraBars.BarButtonItem

End Class
