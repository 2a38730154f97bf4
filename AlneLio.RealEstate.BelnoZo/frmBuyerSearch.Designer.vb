<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBuyerSearch
    Inherits AlneLio.RealEstate.BelnoZo.frmSearchList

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
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pmPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pmSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pmExport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl
        '
        Me.RibbonControl.Size = New System.Drawing.Size(742, 143)
        '
        'ApplicationMenu1
        '
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmOpen)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmSave)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmSearch)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmPrint, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmScheduleTasks)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmExport)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmDelete, True)
        Me.ApplicationMenu1.ItemLinks.Add(Me.itmClose)
        '
        'pmPrint
        '
        Me.pmPrint.ItemLinks.Add(Me.itmPrintLetter)
        Me.pmPrint.ItemLinks.Add(Me.itmPrintEnvelope)
        Me.pmPrint.ItemLinks.Add(Me.itmPrintReport)
        Me.pmPrint.ItemLinks.Add(Me.itmChart)
        '
        'pmSchedule
        '
        Me.pmSchedule.ItemLinks.Add(Me.itmScheduleCampaign)
        Me.pmSchedule.ItemLinks.Add(Me.itmScheduleLetter)
        Me.pmSchedule.ItemLinks.Add(Me.itmScheduleReminder)
        '
        'pmExport
        '
        Me.pmExport.ItemLinks.Add(Me.itmExportExcel)
        Me.pmExport.ItemLinks.Add(Me.itmExportRTF)
        Me.pmExport.ItemLinks.Add(Me.itmExportPDF)
        Me.pmExport.ItemLinks.Add(Me.itmExportMHT)
        Me.pmExport.ItemLinks.Add(Me.itmExportHTML)
        '
        'frmBuyerSearch
        '
        Me.ClientSize = New System.Drawing.Size(742, 537)
        Me.Name = "frmBuyerSearch"
        Me.Text = "Buyer Search"
        CType(Me.ApplicationMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pmExport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
