<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgWholesalerAnalyzer
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgWholesalerAnalyzer))
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.txtFMV = New DevExpress.XtraEditors.CalcEdit
        Me.txtPurchasePrice = New DevExpress.XtraEditors.CalcEdit
        Me.txtRepairs = New DevExpress.XtraEditors.CalcEdit
        Me.txtAcquisitionExpense = New DevExpress.XtraEditors.CalcEdit
        Me.txtInitialInvestment = New DevExpress.XtraEditors.CalcEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.txtDaysonMarket = New DevExpress.XtraEditors.CalcEdit
        Me.txtWholesalingProfit = New DevExpress.XtraEditors.CalcEdit
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        CType(Me.txtFMV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchasePrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRepairs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAcquisitionExpense.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInitialInvestment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtDaysonMarket.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWholesalingProfit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(402, 82)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 53)
        Me.btnCancel.TabIndex = 41
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(402, 12)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 53)
        Me.btnOK.TabIndex = 40
        Me.btnOK.Text = "&Calculate"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(31, 45)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl1.TabIndex = 17
        Me.LabelControl1.Text = "FMV"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(31, 212)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl2.TabIndex = 19
        Me.LabelControl2.Text = "Purchase Price"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(31, 145)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl3.TabIndex = 21
        Me.LabelControl3.Text = "Repairs"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(31, 115)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl4.TabIndex = 23
        Me.LabelControl4.Text = "Acquisition Expenses"
        '
        'txtFMV
        '
        Me.txtFMV.Location = New System.Drawing.Point(166, 42)
        Me.txtFMV.Name = "txtFMV"
        Me.txtFMV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtFMV.Properties.Mask.EditMask = "c2"
        Me.txtFMV.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtFMV.Properties.NullText = "0"
        Me.txtFMV.Size = New System.Drawing.Size(152, 20)
        Me.txtFMV.TabIndex = 0
        '
        'txtPurchasePrice
        '
        Me.txtPurchasePrice.Location = New System.Drawing.Point(166, 209)
        Me.txtPurchasePrice.Name = "txtPurchasePrice"
        Me.txtPurchasePrice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtPurchasePrice.Properties.Mask.EditMask = "c2"
        Me.txtPurchasePrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtPurchasePrice.Properties.NullText = "0"
        Me.txtPurchasePrice.Size = New System.Drawing.Size(152, 20)
        Me.txtPurchasePrice.TabIndex = 6
        '
        'txtRepairs
        '
        Me.txtRepairs.Location = New System.Drawing.Point(166, 142)
        Me.txtRepairs.Name = "txtRepairs"
        Me.txtRepairs.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtRepairs.Properties.Mask.EditMask = "c2"
        Me.txtRepairs.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtRepairs.Properties.NullText = "0"
        Me.txtRepairs.Size = New System.Drawing.Size(152, 20)
        Me.txtRepairs.TabIndex = 4
        '
        'txtAcquisitionExpense
        '
        Me.txtAcquisitionExpense.Location = New System.Drawing.Point(166, 112)
        Me.txtAcquisitionExpense.Name = "txtAcquisitionExpense"
        Me.txtAcquisitionExpense.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAcquisitionExpense.Properties.Mask.EditMask = "c2"
        Me.txtAcquisitionExpense.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtAcquisitionExpense.Properties.NullText = "0"
        Me.txtAcquisitionExpense.Size = New System.Drawing.Size(152, 20)
        Me.txtAcquisitionExpense.TabIndex = 3
        '
        'txtInitialInvestment
        '
        Me.txtInitialInvestment.Location = New System.Drawing.Point(166, 77)
        Me.txtInitialInvestment.Name = "txtInitialInvestment"
        Me.txtInitialInvestment.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtInitialInvestment.Properties.Mask.EditMask = "c2"
        Me.txtInitialInvestment.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtInitialInvestment.Properties.NullText = "0"
        Me.txtInitialInvestment.Size = New System.Drawing.Size(152, 20)
        Me.txtInitialInvestment.TabIndex = 2
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(31, 80)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl7.TabIndex = 34
        Me.LabelControl7.Text = "Initial Investment"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.LabelControl6)
        Me.GroupControl2.Controls.Add(Me.txtDaysonMarket)
        Me.GroupControl2.Controls.Add(Me.txtWholesalingProfit)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.txtFMV)
        Me.GroupControl2.Controls.Add(Me.LabelControl1)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.txtPurchasePrice)
        Me.GroupControl2.Controls.Add(Me.txtInitialInvestment)
        Me.GroupControl2.Controls.Add(Me.txtAcquisitionExpense)
        Me.GroupControl2.Controls.Add(Me.LabelControl7)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.txtRepairs)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(374, 285)
        Me.GroupControl2.TabIndex = 39
        Me.GroupControl2.Text = "Purchase"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(31, 247)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(77, 13)
        Me.LabelControl6.TabIndex = 38
        Me.LabelControl6.Text = "Days On Market"
        '
        'txtDaysonMarket
        '
        Me.txtDaysonMarket.Location = New System.Drawing.Point(166, 244)
        Me.txtDaysonMarket.Name = "txtDaysonMarket"
        Me.txtDaysonMarket.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDaysonMarket.Properties.Mask.EditMask = "c2"
        Me.txtDaysonMarket.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtDaysonMarket.Properties.NullText = "0"
        Me.txtDaysonMarket.Size = New System.Drawing.Size(152, 20)
        Me.txtDaysonMarket.TabIndex = 7
        '
        'txtWholesalingProfit
        '
        Me.txtWholesalingProfit.Location = New System.Drawing.Point(166, 168)
        Me.txtWholesalingProfit.Name = "txtWholesalingProfit"
        Me.txtWholesalingProfit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtWholesalingProfit.Properties.Mask.EditMask = "c2"
        Me.txtWholesalingProfit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtWholesalingProfit.Properties.NullText = "0"
        Me.txtWholesalingProfit.Size = New System.Drawing.Size(152, 20)
        Me.txtWholesalingProfit.TabIndex = 5
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(31, 171)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(86, 13)
        Me.LabelControl5.TabIndex = 36
        Me.LabelControl5.Text = "Wholesaling Profit"
        '
        'dlgWholesalerAnalyzer
        '
        Me.ClientSize = New System.Drawing.Size(507, 320)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgWholesalerAnalyzer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Criteria"
        CType(Me.txtFMV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchasePrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRepairs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAcquisitionExpense.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInitialInvestment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(Me.txtDaysonMarket.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWholesalingProfit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFMV As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtPurchasePrice As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtRepairs As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtAcquisitionExpense As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtInitialInvestment As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtWholesalingProfit As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDaysonMarket As DevExpress.XtraEditors.CalcEdit

End Class
