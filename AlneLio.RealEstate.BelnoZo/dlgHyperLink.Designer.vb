<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgHyperLink
    Inherits DevExpress.XtraEditors.XtraForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgHyperLink))
        Me.btnOk = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.txtLinkedText = New DevExpress.XtraEditors.TextEdit
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.txtLinkTo = New DevExpress.XtraEditors.TextEdit
        Me.chkHighlight = New DevExpress.XtraEditors.CheckEdit
        CType(Me.txtLinkedText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLinkTo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHighlight.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(349, 24)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 39)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "&Ok"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 25)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Link Text"
        '
        'txtLinkedText
        '
        Me.txtLinkedText.Location = New System.Drawing.Point(68, 25)
        Me.txtLinkedText.Name = "txtLinkedText"
        Me.txtLinkedText.Size = New System.Drawing.Size(259, 20)
        Me.txtLinkedText.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(349, 69)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 39)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "&Cancel"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 60)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "Link To"
        '
        'txtLinkTo
        '
        Me.txtLinkTo.Location = New System.Drawing.Point(68, 60)
        Me.txtLinkTo.Name = "txtLinkTo"
        Me.txtLinkTo.Size = New System.Drawing.Size(259, 20)
        Me.txtLinkTo.TabIndex = 1
        '
        'chkHighlight
        '
        Me.chkHighlight.EditValue = True
        Me.chkHighlight.Location = New System.Drawing.Point(68, 95)
        Me.chkHighlight.Name = "chkHighlight"
        Me.chkHighlight.Properties.Caption = "Highlight Link"
        Me.chkHighlight.Size = New System.Drawing.Size(127, 18)
        Me.chkHighlight.TabIndex = 2
        '
        'dlgHyperLink
        '
        Me.ClientSize = New System.Drawing.Size(436, 129)
        Me.Controls.Add(Me.chkHighlight)
        Me.Controls.Add(Me.txtLinkTo)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.txtLinkedText)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.btnOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "dlgHyperLink"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hyper Link"
        CType(Me.txtLinkedText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLinkTo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHighlight.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLinkedText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLinkTo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkHighlight As DevExpress.XtraEditors.CheckEdit
End Class
