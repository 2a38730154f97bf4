<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgAgentSearch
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
        Me.UiAreaTextButton1 = New AlneLio.RealEstate.BelnoZo.uiAreaTextButton
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.UiCityTextButton1 = New AlneLio.RealEstate.BelnoZo.uiCityTextButton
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
        Me.txtState.Location = New System.Drawing.Point(123, 103)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(100, 20)
        Me.txtState.TabIndex = 3
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(22, 61)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(19, 13)
        Me.LabelControl1.TabIndex = 43
        Me.LabelControl1.Text = "City"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(22, 103)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl2.TabIndex = 44
        Me.LabelControl2.Text = "State"
        '
        'UiAreaTextButton1
        '
        Me.UiAreaTextButton1.Area = ""
        Me.UiAreaTextButton1.Location = New System.Drawing.Point(123, 22)
        Me.UiAreaTextButton1.Name = "UiAreaTextButton1"
        Me.UiAreaTextButton1.Size = New System.Drawing.Size(223, 23)
        Me.UiAreaTextButton1.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(22, 22)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl3.TabIndex = 46
        Me.LabelControl3.Text = "Area"
        '
        'UiCityTextButton1
        '
        Me.UiCityTextButton1.SelectedText = ""
        Me.UiCityTextButton1.Location = New System.Drawing.Point(123, 61)
        Me.UiCityTextButton1.Name = "UiCityTextButton1"
        Me.UiCityTextButton1.Size = New System.Drawing.Size(223, 24)
        Me.UiCityTextButton1.TabIndex = 2
        '
        'dlgBirdogSearch
        '
        Me.ClientSize = New System.Drawing.Size(479, 155)
        Me.Controls.Add(Me.UiCityTextButton1)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.UiAreaTextButton1)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtState)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Name = "dlgBirdogSearch"
        Me.Text = "Birdog Search"
        CType(Me.txtState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtState As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UiAreaTextButton1 As AlneLio.RealEstate.BelnoZo.uiAreaTextButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UiCityTextButton1 As AlneLio.RealEstate.BelnoZo.uiCityTextButton

End Class
