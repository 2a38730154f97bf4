<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiLoanPacket
    Inherits AlneLio.RealEstate.BelnoZo.uiDetailBase

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiLoanPacket))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.UiLoanDocuments1 = New AlneLio.RealEstate.BelnoZo.uiLoanDocuments
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.UiNotePad1 = New AlneLio.RealEstate.BelnoZo.uiNotePad
        Me.txtDateCollected = New DevExpress.XtraEditors.DateEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.txtAppraisalDate = New DevExpress.XtraEditors.DateEdit
        Me.txtAppraisalAmount = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.txtPurchaseAmount = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.txtPurchaseDate = New DevExpress.XtraEditors.DateEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.txtDownPayment = New DevExpress.XtraEditors.TextEdit
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl
        Me.txtDateSubmitted = New DevExpress.XtraEditors.DateEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.txtDateCollected.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAppraisalDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAppraisalAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchaseAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPurchaseDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDownPayment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.txtDateSubmitted.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.UiLoanDocuments1)
        Me.GroupControl1.Location = New System.Drawing.Point(48, 353)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(899, 245)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Documents"
        '
        'UiLoanDocuments1
        '
        Me.UiLoanDocuments1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiLoanDocuments1.Location = New System.Drawing.Point(2, 20)
        Me.UiLoanDocuments1.Name = "UiLoanDocuments1"
        Me.UiLoanDocuments1.Size = New System.Drawing.Size(895, 223)
        Me.UiLoanDocuments1.TabIndex = 9
        '
        'GroupControl2
        '
        Me.GroupControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl2.Controls.Add(Me.UiNotePad1)
        Me.GroupControl2.Location = New System.Drawing.Point(402, 38)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(545, 295)
        Me.GroupControl2.TabIndex = 1
        Me.GroupControl2.Text = "Notes"
        '
        'UiNotePad1
        '
        Me.UiNotePad1.AutoScroll = True
        Me.UiNotePad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiNotePad1.Location = New System.Drawing.Point(2, 20)
        Me.UiNotePad1.Name = "UiNotePad1"
        Me.UiNotePad1.NoteText = ""
        Me.UiNotePad1.Size = New System.Drawing.Size(541, 273)
        Me.UiNotePad1.TabIndex = 8
        '
        'txtDateCollected
        '
        Me.txtDateCollected.EditValue = Nothing
        Me.txtDateCollected.Location = New System.Drawing.Point(115, 38)
        Me.txtDateCollected.Name = "txtDateCollected"
        Me.txtDateCollected.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDateCollected.Size = New System.Drawing.Size(147, 20)
        Me.txtDateCollected.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(23, 38)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "Date Collected"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(23, 242)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl3.TabIndex = 25
        Me.LabelControl3.Text = "Appraisal Date"
        '
        'txtAppraisalDate
        '
        Me.txtAppraisalDate.EditValue = Nothing
        Me.txtAppraisalDate.Location = New System.Drawing.Point(115, 242)
        Me.txtAppraisalDate.Name = "txtAppraisalDate"
        Me.txtAppraisalDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAppraisalDate.Size = New System.Drawing.Size(147, 20)
        Me.txtAppraisalDate.TabIndex = 6
        '
        'txtAppraisalAmount
        '
        Me.txtAppraisalAmount.Location = New System.Drawing.Point(115, 210)
        Me.txtAppraisalAmount.Name = "txtAppraisalAmount"
        Me.txtAppraisalAmount.Properties.Mask.EditMask = "c2"
        Me.txtAppraisalAmount.Properties.Mask.IgnoreMaskBlank = False
        Me.txtAppraisalAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtAppraisalAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtAppraisalAmount.Properties.NullText = "0"
        Me.txtAppraisalAmount.Size = New System.Drawing.Size(186, 20)
        Me.txtAppraisalAmount.TabIndex = 5
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(23, 210)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl4.TabIndex = 27
        Me.LabelControl4.Text = "Appraisal Amount"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(23, 111)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl5.TabIndex = 31
        Me.LabelControl5.Text = "Purchase Amount"
        '
        'txtPurchaseAmount
        '
        Me.txtPurchaseAmount.Location = New System.Drawing.Point(115, 111)
        Me.txtPurchaseAmount.Name = "txtPurchaseAmount"
        Me.txtPurchaseAmount.Properties.Mask.EditMask = "c2"
        Me.txtPurchaseAmount.Properties.Mask.IgnoreMaskBlank = False
        Me.txtPurchaseAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPurchaseAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtPurchaseAmount.Properties.NullText = "0"
        Me.txtPurchaseAmount.Size = New System.Drawing.Size(186, 20)
        Me.txtPurchaseAmount.TabIndex = 2
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(23, 142)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl6.TabIndex = 29
        Me.LabelControl6.Text = "Purchase Date"
        '
        'txtPurchaseDate
        '
        Me.txtPurchaseDate.EditValue = Nothing
        Me.txtPurchaseDate.Location = New System.Drawing.Point(115, 142)
        Me.txtPurchaseDate.Name = "txtPurchaseDate"
        Me.txtPurchaseDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtPurchaseDate.Size = New System.Drawing.Size(147, 20)
        Me.txtPurchaseDate.TabIndex = 3
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(23, 173)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(72, 13)
        Me.LabelControl7.TabIndex = 33
        Me.LabelControl7.Text = "Down Payment"
        '
        'txtDownPayment
        '
        Me.txtDownPayment.Location = New System.Drawing.Point(115, 173)
        Me.txtDownPayment.Name = "txtDownPayment"
        Me.txtDownPayment.Properties.Mask.EditMask = "c2"
        Me.txtDownPayment.Properties.Mask.IgnoreMaskBlank = False
        Me.txtDownPayment.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtDownPayment.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtDownPayment.Properties.NullText = "0"
        Me.txtDownPayment.Size = New System.Drawing.Size(186, 20)
        Me.txtDownPayment.TabIndex = 4
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.txtDateSubmitted)
        Me.GroupControl3.Controls.Add(Me.LabelControl2)
        Me.GroupControl3.Controls.Add(Me.txtDateCollected)
        Me.GroupControl3.Controls.Add(Me.LabelControl7)
        Me.GroupControl3.Controls.Add(Me.LabelControl1)
        Me.GroupControl3.Controls.Add(Me.txtDownPayment)
        Me.GroupControl3.Controls.Add(Me.LabelControl5)
        Me.GroupControl3.Controls.Add(Me.txtPurchaseAmount)
        Me.GroupControl3.Controls.Add(Me.LabelControl6)
        Me.GroupControl3.Controls.Add(Me.txtPurchaseDate)
        Me.GroupControl3.Controls.Add(Me.txtAppraisalDate)
        Me.GroupControl3.Controls.Add(Me.LabelControl4)
        Me.GroupControl3.Controls.Add(Me.LabelControl3)
        Me.GroupControl3.Controls.Add(Me.txtAppraisalAmount)
        Me.GroupControl3.Location = New System.Drawing.Point(48, 36)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(332, 295)
        Me.GroupControl3.TabIndex = 34
        Me.GroupControl3.Text = "Loan"
        '
        'txtDateSubmitted
        '
        Me.txtDateSubmitted.EditValue = Nothing
        Me.txtDateSubmitted.Location = New System.Drawing.Point(115, 70)
        Me.txtDateSubmitted.Name = "txtDateSubmitted"
        Me.txtDateSubmitted.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDateSubmitted.Size = New System.Drawing.Size(147, 20)
        Me.txtDateSubmitted.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(23, 70)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl2.TabIndex = 35
        Me.LabelControl2.Text = "Date Submited"
        '
        'uiLoanPacket
        '
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "uiLoanPacket"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.txtDateCollected.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAppraisalDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAppraisalAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchaseAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPurchaseDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDownPayment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.txtDateSubmitted.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtDateCollected As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UiNotePad1 As AlneLio.RealEstate.BelnoZo.uiNotePad
    Friend WithEvents UiLoanDocuments1 As AlneLio.RealEstate.BelnoZo.uiLoanDocuments
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAppraisalDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtAppraisalAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPurchaseAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPurchaseDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDownPayment As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtDateSubmitted As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl

End Class
