<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiShortSalePackage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiShortSalePackage))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.UiShortSaleDocuments1 = New AlneLio.RealEstate.BelnoZo.uiShortSaleDocuments()
        Me.txtDateCollected = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDiscountedAmount = New DevExpress.XtraEditors.TextEdit()
        Me.txtOfferAmount = New DevExpress.XtraEditors.TextEdit()
        Me.txtPayoffDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAcceptanceDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCounterOffer = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCounterDate = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSubmittedDate = New DevExpress.XtraEditors.DateEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.UiNotePad1 = New AlneLio.RealEstate.BelnoZo.uiNotePad()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txtDateCollected.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiscountedAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOfferAmount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPayoffDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAcceptanceDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCounterOffer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCounterDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubmittedDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.UiShortSaleDocuments1)
        Me.GroupControl1.Location = New System.Drawing.Point(59, 329)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(876, 274)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Short Sale Documents"
        '
        'UiShortSaleDocuments1
        '
        Me.UiShortSaleDocuments1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiShortSaleDocuments1.Location = New System.Drawing.Point(2, 20)
        Me.UiShortSaleDocuments1.Name = "UiShortSaleDocuments1"
        Me.UiShortSaleDocuments1.Size = New System.Drawing.Size(872, 252)
        Me.UiShortSaleDocuments1.TabIndex = 9
        '
        'txtDateCollected
        '
        Me.txtDateCollected.EditValue = Nothing
        Me.txtDateCollected.Location = New System.Drawing.Point(123, 36)
        Me.txtDateCollected.Name = "txtDateCollected"
        Me.txtDateCollected.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtDateCollected.Size = New System.Drawing.Size(147, 20)
        Me.txtDateCollected.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(31, 36)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Date Collected"
        '
        'txtDiscountedAmount
        '
        Me.txtDiscountedAmount.Location = New System.Drawing.Point(123, 95)
        Me.txtDiscountedAmount.Name = "txtDiscountedAmount"
        Me.txtDiscountedAmount.Properties.Mask.EditMask = "c2"
        Me.txtDiscountedAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtDiscountedAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtDiscountedAmount.Properties.NullText = "0"
        Me.txtDiscountedAmount.Size = New System.Drawing.Size(185, 20)
        Me.txtDiscountedAmount.TabIndex = 2
        '
        'txtOfferAmount
        '
        Me.txtOfferAmount.Location = New System.Drawing.Point(123, 121)
        Me.txtOfferAmount.Name = "txtOfferAmount"
        Me.txtOfferAmount.Properties.Mask.EditMask = "c2"
        Me.txtOfferAmount.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtOfferAmount.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtOfferAmount.Properties.NullText = "0"
        Me.txtOfferAmount.Size = New System.Drawing.Size(185, 20)
        Me.txtOfferAmount.TabIndex = 3
        '
        'txtPayoffDate
        '
        Me.txtPayoffDate.EditValue = Nothing
        Me.txtPayoffDate.Location = New System.Drawing.Point(123, 147)
        Me.txtPayoffDate.Name = "txtPayoffDate"
        Me.txtPayoffDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtPayoffDate.Size = New System.Drawing.Size(147, 20)
        Me.txtPayoffDate.TabIndex = 4
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(31, 95)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(81, 13)
        Me.LabelControl2.TabIndex = 7
        Me.LabelControl2.Text = "Discount Amount"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(31, 121)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl3.TabIndex = 8
        Me.LabelControl3.Text = "Offer Amount"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(31, 147)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl4.TabIndex = 9
        Me.LabelControl4.Text = "Payoff Date"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(31, 252)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(82, 13)
        Me.LabelControl7.TabIndex = 13
        Me.LabelControl7.Text = "Acceptance Date"
        '
        'txtAcceptanceDate
        '
        Me.txtAcceptanceDate.EditValue = Nothing
        Me.txtAcceptanceDate.Location = New System.Drawing.Point(123, 252)
        Me.txtAcceptanceDate.Name = "txtAcceptanceDate"
        Me.txtAcceptanceDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAcceptanceDate.Size = New System.Drawing.Size(147, 20)
        Me.txtAcceptanceDate.TabIndex = 7
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(31, 184)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl6.TabIndex = 15
        Me.LabelControl6.Text = "Counter Offer"
        '
        'txtCounterOffer
        '
        Me.txtCounterOffer.Location = New System.Drawing.Point(123, 184)
        Me.txtCounterOffer.Name = "txtCounterOffer"
        Me.txtCounterOffer.Properties.Mask.EditMask = "c2"
        Me.txtCounterOffer.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtCounterOffer.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtCounterOffer.Properties.NullText = "0"
        Me.txtCounterOffer.Size = New System.Drawing.Size(185, 20)
        Me.txtCounterOffer.TabIndex = 5
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(31, 210)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(65, 13)
        Me.LabelControl8.TabIndex = 17
        Me.LabelControl8.Text = "Counter Date"
        '
        'txtCounterDate
        '
        Me.txtCounterDate.EditValue = Nothing
        Me.txtCounterDate.Location = New System.Drawing.Point(123, 210)
        Me.txtCounterDate.Name = "txtCounterDate"
        Me.txtCounterDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtCounterDate.Size = New System.Drawing.Size(147, 20)
        Me.txtCounterDate.TabIndex = 6
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(31, 62)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl9.TabIndex = 19
        Me.LabelControl9.Text = "Submitted Date"
        '
        'txtSubmittedDate
        '
        Me.txtSubmittedDate.EditValue = Nothing
        Me.txtSubmittedDate.Location = New System.Drawing.Point(123, 62)
        Me.txtSubmittedDate.Name = "txtSubmittedDate"
        Me.txtSubmittedDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSubmittedDate.Size = New System.Drawing.Size(147, 20)
        Me.txtSubmittedDate.TabIndex = 1
        '
        'GroupControl2
        '
        Me.GroupControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl2.Controls.Add(Me.UiNotePad1)
        Me.GroupControl2.Location = New System.Drawing.Point(398, 24)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(537, 288)
        Me.GroupControl2.TabIndex = 20
        Me.GroupControl2.Text = "Offer Description"
        '
        'UiNotePad1
        '
        Me.UiNotePad1.AutoScroll = True
        Me.UiNotePad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiNotePad1.Location = New System.Drawing.Point(2, 20)
        Me.UiNotePad1.Name = "UiNotePad1"
        Me.UiNotePad1.NoteText = ""
        Me.UiNotePad1.Size = New System.Drawing.Size(533, 266)
        Me.UiNotePad1.TabIndex = 8
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.txtDateCollected)
        Me.GroupControl3.Controls.Add(Me.LabelControl1)
        Me.GroupControl3.Controls.Add(Me.LabelControl9)
        Me.GroupControl3.Controls.Add(Me.txtDiscountedAmount)
        Me.GroupControl3.Controls.Add(Me.txtSubmittedDate)
        Me.GroupControl3.Controls.Add(Me.txtOfferAmount)
        Me.GroupControl3.Controls.Add(Me.LabelControl8)
        Me.GroupControl3.Controls.Add(Me.txtPayoffDate)
        Me.GroupControl3.Controls.Add(Me.txtCounterDate)
        Me.GroupControl3.Controls.Add(Me.LabelControl2)
        Me.GroupControl3.Controls.Add(Me.LabelControl6)
        Me.GroupControl3.Controls.Add(Me.LabelControl3)
        Me.GroupControl3.Controls.Add(Me.txtCounterOffer)
        Me.GroupControl3.Controls.Add(Me.LabelControl4)
        Me.GroupControl3.Controls.Add(Me.LabelControl7)
        Me.GroupControl3.Controls.Add(Me.txtAcceptanceDate)
        Me.GroupControl3.Location = New System.Drawing.Point(61, 24)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(331, 288)
        Me.GroupControl3.TabIndex = 21
        Me.GroupControl3.Text = "Short Sale"
        '
        'uiShortSalePackage
        '
        Me.Controls.Add(Me.GroupControl3)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "uiShortSalePackage"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.txtDateCollected.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiscountedAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOfferAmount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPayoffDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAcceptanceDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCounterOffer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCounterDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubmittedDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents UiShortSaleDocuments1 As AlneLio.RealEstate.BelnoZo.uiShortSaleDocuments
    Friend WithEvents txtDateCollected As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDiscountedAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOfferAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPayoffDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAcceptanceDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCounterOffer As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCounterDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSubmittedDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents UiNotePad1 As AlneLio.RealEstate.BelnoZo.uiNotePad
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl

End Class
