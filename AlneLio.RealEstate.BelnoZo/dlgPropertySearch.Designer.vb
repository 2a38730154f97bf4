<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgPropertySearch
    Inherits AlneLio.RealEstate.BelnoZo.dlgPropertyLeadSearch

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
        Me.GroupControl7 = New DevExpress.XtraEditors.GroupControl
        Me.chkPropertyLead = New DevExpress.XtraEditors.CheckEdit
        Me.chkForeclosure = New DevExpress.XtraEditors.CheckEdit
        Me.chkMLS = New DevExpress.XtraEditors.CheckEdit
        Me.chkRehab = New DevExpress.XtraEditors.CheckEdit
        Me.chkOwnerFinance = New DevExpress.XtraEditors.CheckEdit
        Me.chkWorkEquity = New DevExpress.XtraEditors.CheckEdit
        Me.chkRetail = New DevExpress.XtraEditors.CheckEdit
        Me.chkWholesale = New DevExpress.XtraEditors.CheckEdit
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl7.SuspendLayout()
        CType(Me.chkPropertyLead.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkForeclosure.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMLS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRehab.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOwnerFinance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWorkEquity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRetail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWholesale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl7
        '
        Me.GroupControl7.Controls.Add(Me.chkPropertyLead)
        Me.GroupControl7.Controls.Add(Me.chkForeclosure)
        Me.GroupControl7.Controls.Add(Me.chkMLS)
        Me.GroupControl7.Controls.Add(Me.chkRehab)
        Me.GroupControl7.Controls.Add(Me.chkOwnerFinance)
        Me.GroupControl7.Controls.Add(Me.chkWorkEquity)
        Me.GroupControl7.Controls.Add(Me.chkRetail)
        Me.GroupControl7.Controls.Add(Me.chkWholesale)
        Me.GroupControl7.Location = New System.Drawing.Point(27, 396)
        Me.GroupControl7.Name = "GroupControl7"
        Me.GroupControl7.Size = New System.Drawing.Size(400, 104)
        Me.GroupControl7.TabIndex = 20
        Me.GroupControl7.Text = "Property Kinds"
        '
        'chkPropertyLead
        '
        Me.chkPropertyLead.EditValue = True
        Me.chkPropertyLead.Location = New System.Drawing.Point(12, 28)
        Me.chkPropertyLead.Name = "chkPropertyLead"
        Me.chkPropertyLead.Properties.Caption = "Property Lead"
        Me.chkPropertyLead.Size = New System.Drawing.Size(120, 19)
        Me.chkPropertyLead.TabIndex = 0
        '
        'chkForeclosure
        '
        Me.chkForeclosure.EditValue = True
        Me.chkForeclosure.Location = New System.Drawing.Point(138, 28)
        Me.chkForeclosure.Name = "chkForeclosure"
        Me.chkForeclosure.Properties.Caption = "Foreclosure"
        Me.chkForeclosure.Size = New System.Drawing.Size(120, 19)
        Me.chkForeclosure.TabIndex = 1
        '
        'chkMLS
        '
        Me.chkMLS.EditValue = True
        Me.chkMLS.Location = New System.Drawing.Point(264, 28)
        Me.chkMLS.Name = "chkMLS"
        Me.chkMLS.Properties.Caption = "MLS"
        Me.chkMLS.Size = New System.Drawing.Size(120, 19)
        Me.chkMLS.TabIndex = 2
        '
        'chkRehab
        '
        Me.chkRehab.EditValue = True
        Me.chkRehab.Location = New System.Drawing.Point(12, 52)
        Me.chkRehab.Name = "chkRehab"
        Me.chkRehab.Properties.Caption = "Rehab"
        Me.chkRehab.Size = New System.Drawing.Size(120, 19)
        Me.chkRehab.TabIndex = 3
        '
        'chkOwnerFinance
        '
        Me.chkOwnerFinance.EditValue = True
        Me.chkOwnerFinance.Location = New System.Drawing.Point(138, 52)
        Me.chkOwnerFinance.Name = "chkOwnerFinance"
        Me.chkOwnerFinance.Properties.Caption = "Owner Finance"
        Me.chkOwnerFinance.Size = New System.Drawing.Size(120, 19)
        Me.chkOwnerFinance.TabIndex = 4
        '
        'chkWorkEquity
        '
        Me.chkWorkEquity.EditValue = True
        Me.chkWorkEquity.Location = New System.Drawing.Point(264, 52)
        Me.chkWorkEquity.Name = "chkWorkEquity"
        Me.chkWorkEquity.Properties.Caption = "Work Equity"
        Me.chkWorkEquity.Size = New System.Drawing.Size(120, 19)
        Me.chkWorkEquity.TabIndex = 5
        '
        'chkRetail
        '
        Me.chkRetail.EditValue = True
        Me.chkRetail.Location = New System.Drawing.Point(12, 76)
        Me.chkRetail.Name = "chkRetail"
        Me.chkRetail.Properties.Caption = "Retail"
        Me.chkRetail.Size = New System.Drawing.Size(120, 19)
        Me.chkRetail.TabIndex = 6
        '
        'chkWholesale
        '
        Me.chkWholesale.EditValue = True
        Me.chkWholesale.Location = New System.Drawing.Point(138, 76)
        Me.chkWholesale.Name = "chkWholesale"
        Me.chkWholesale.Properties.Caption = "Wholesale"
        Me.chkWholesale.Size = New System.Drawing.Size(120, 19)
        Me.chkWholesale.TabIndex = 7
        '
        'dlgPropertySearch
        '
        Me.ClientSize = New System.Drawing.Size(546, 514)
        Me.Controls.Add(Me.GroupControl7)
        Me.Name = "dlgPropertySearch"
        Me.Text = "Property Search"
        CType(Me.GroupControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl7.ResumeLayout(False)
        CType(Me.chkPropertyLead.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkForeclosure.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMLS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRehab.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOwnerFinance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWorkEquity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRetail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWholesale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl7 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkPropertyLead As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkForeclosure As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMLS As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkRehab As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkOwnerFinance As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkWorkEquity As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkRetail As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkWholesale As DevExpress.XtraEditors.CheckEdit
End Class
