<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgPageNumbers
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgPageNumbers))
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        Me.txtFirstField = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.txtSecondField = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.rdgNumberTypes = New DevExpress.XtraEditors.RadioGroup
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.rbgPlacement = New DevExpress.XtraEditors.RadioGroup
        CType(Me.txtFirstField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSecondField.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.rdgNumberTypes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.rbgPlacement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(339, 71)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 36)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(339, 21)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 40)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "&Ok"
        '
        'txtFirstField
        '
        Me.txtFirstField.EditValue = "Page"
        Me.txtFirstField.Location = New System.Drawing.Point(66, 22)
        Me.txtFirstField.Name = "txtFirstField"
        Me.txtFirstField.Size = New System.Drawing.Size(85, 20)
        Me.txtFirstField.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(66, 52)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(114, 13)
        Me.LabelControl1.TabIndex = 14
        Me.LabelControl1.Text = "Example (Page 1 Of 10)"
        '
        'txtSecondField
        '
        Me.txtSecondField.EditValue = "Of"
        Me.txtSecondField.Location = New System.Drawing.Point(233, 22)
        Me.txtSecondField.Name = "txtSecondField"
        Me.txtSecondField.Size = New System.Drawing.Size(89, 20)
        Me.txtSecondField.TabIndex = 1
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(14, 21)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(46, 13)
        Me.LabelControl2.TabIndex = 16
        Me.LabelControl2.Text = "First Field"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(167, 22)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl3.TabIndex = 17
        Me.LabelControl3.Text = "Second Field"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.rdgNumberTypes)
        Me.GroupControl1.Location = New System.Drawing.Point(17, 139)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(308, 100)
        Me.GroupControl1.TabIndex = 18
        Me.GroupControl1.Text = "Number Type"
        '
        'rdgNumberTypes
        '
        Me.rdgNumberTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdgNumberTypes.EditValue = "Arabic"
        Me.rdgNumberTypes.Location = New System.Drawing.Point(2, 20)
        Me.rdgNumberTypes.Name = "rdgNumberTypes"
        Me.rdgNumberTypes.Properties.Columns = 3
        Me.rdgNumberTypes.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Arabic", "Arabic"), New DevExpress.XtraEditors.Controls.RadioGroupItem("SmallRoman", "Small Roman"), New DevExpress.XtraEditors.Controls.RadioGroupItem("LargeRoman", "Large Roman"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Letters", "Letters"), New DevExpress.XtraEditors.Controls.RadioGroupItem("CapitalLetters", "Capital Letters")})
        Me.rdgNumberTypes.Size = New System.Drawing.Size(304, 78)
        Me.rdgNumberTypes.TabIndex = 3
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.rbgPlacement)
        Me.GroupControl2.Location = New System.Drawing.Point(17, 78)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(308, 55)
        Me.GroupControl2.TabIndex = 19
        Me.GroupControl2.Text = "Placement"
        '
        'rbgPlacement
        '
        Me.rbgPlacement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbgPlacement.EditValue = "Header"
        Me.rbgPlacement.Location = New System.Drawing.Point(2, 20)
        Me.rbgPlacement.Name = "rbgPlacement"
        Me.rbgPlacement.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Header", "Header"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Footer", "Footer")})
        Me.rbgPlacement.Size = New System.Drawing.Size(304, 33)
        Me.rbgPlacement.TabIndex = 2
        '
        'dlgPageNumbers
        '
        Me.ClientSize = New System.Drawing.Size(432, 253)
        Me.Controls.Add(Me.GroupControl2)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtSecondField)
        Me.Controls.Add(Me.txtFirstField)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "dlgPageNumbers"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Page Numbers"
        CType(Me.txtFirstField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSecondField.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.rdgNumberTypes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.rbgPlacement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtFirstField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSecondField As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents rdgNumberTypes As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents rbgPlacement As DevExpress.XtraEditors.RadioGroup
End Class
