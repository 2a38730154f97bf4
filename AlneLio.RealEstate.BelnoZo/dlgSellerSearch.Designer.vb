<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSellerSearch
    Inherits dlgBase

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
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.txtState = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.UiCityTextButton1 = New AlneLio.RealEstate.BelnoZo.uiCityTextButton
        Me.UiSellerStatusTextButton1 = New AlneLio.RealEstate.BelnoZo.uiSellerStatusTextButton
        Me.UiLeadTypeTextButton1 = New AlneLio.RealEstate.BelnoZo.uiLeadTypeTextButton
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(378, 15)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 53)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "&Ok"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(378, 78)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 53)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "&Cancel"
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(123, 120)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(100, 20)
        Me.txtState.TabIndex = 3
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(22, 86)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(19, 13)
        Me.LabelControl1.TabIndex = 43
        Me.LabelControl1.Text = "City"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(22, 120)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl2.TabIndex = 44
        Me.LabelControl2.Text = "State"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(22, 54)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl3.TabIndex = 46
        Me.LabelControl3.Text = "Status"
        '
        'UiCityTextButton1
        '
        Me.UiCityTextButton1.Location = New System.Drawing.Point(123, 86)
        Me.UiCityTextButton1.Name = "UiCityTextButton1"
        Me.UiCityTextButton1.SelectedText = ""
        Me.UiCityTextButton1.Size = New System.Drawing.Size(223, 24)
        Me.UiCityTextButton1.TabIndex = 2
        '
        'UiSellerStatusTextButton1
        '
        Me.UiSellerStatusTextButton1.Location = New System.Drawing.Point(123, 54)
        Me.UiSellerStatusTextButton1.Name = "UiSellerStatusTextButton1"
        Me.UiSellerStatusTextButton1.SelectedText = ""
        Me.UiSellerStatusTextButton1.Size = New System.Drawing.Size(223, 22)
        Me.UiSellerStatusTextButton1.TabIndex = 47
        '
        'UiLeadTypeTextButton1
        '
        Me.UiLeadTypeTextButton1.Location = New System.Drawing.Point(123, 20)
        Me.UiLeadTypeTextButton1.Name = "UiLeadTypeTextButton1"
        Me.UiLeadTypeTextButton1.SelectedText = ""
        Me.UiLeadTypeTextButton1.Size = New System.Drawing.Size(223, 23)
        Me.UiLeadTypeTextButton1.TabIndex = 48
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(22, 20)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl4.TabIndex = 49
        Me.LabelControl4.Text = "Lead Type"
        '
        'dlgSellerSearch
        '
        Me.ClientSize = New System.Drawing.Size(479, 164)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.UiLeadTypeTextButton1)
        Me.Controls.Add(Me.UiSellerStatusTextButton1)
        Me.Controls.Add(Me.UiCityTextButton1)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtState)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Name = "dlgSellerSearch"
        Me.Text = "Seller Search"
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtState As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UiCityTextButton1 As AlneLio.RealEstate.BelnoZo.uiCityTextButton
    Friend WithEvents UiSellerStatusTextButton1 As AlneLio.RealEstate.BelnoZo.uiSellerStatusTextButton
    Friend WithEvents UiLeadTypeTextButton1 As AlneLio.RealEstate.BelnoZo.uiLeadTypeTextButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
End Class
