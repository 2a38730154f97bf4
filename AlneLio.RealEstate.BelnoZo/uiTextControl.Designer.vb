<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiTextControl
    Inherits DevExpress.XtraEditors.XtraUserControl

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
        Me.components = New System.ComponentModel.Container()
        Me.TextControl = New TXTextControl.TextControl()
        Me.RulerBar1 = New TXTextControl.RulerBar()
        Me.RulerBar2 = New TXTextControl.RulerBar()
        Me.StatusBar1 = New TXTextControl.StatusBar()
        Me.C1Spell1 = New C1.Win.C1Spell.C1Spell(Me.components)
        Me.C1Thesaurus1 = New C1.Win.C1Thesaurus.C1Thesaurus(Me.components)
        Me.SuspendLayout()
        '
        'TextControl
        '
        Me.TextControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextControl.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextControl.Location = New System.Drawing.Point(25, 25)
        Me.TextControl.Name = "TextControl"
        Me.TextControl.Size = New System.Drawing.Size(575, 353)
        Me.TextControl.TabIndex = 0
        '
        'RulerBar1
        '
        Me.RulerBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RulerBar1.Location = New System.Drawing.Point(0, 0)
        Me.RulerBar1.Name = "RulerBar1"
        Me.RulerBar1.Size = New System.Drawing.Size(600, 25)
        Me.RulerBar1.TabIndex = 1
        '
        'RulerBar2
        '
        Me.RulerBar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.RulerBar2.Location = New System.Drawing.Point(0, 25)
        Me.RulerBar2.Name = "RulerBar2"
        Me.RulerBar2.Size = New System.Drawing.Size(25, 353)
        Me.RulerBar2.TabIndex = 2
        '
        'StatusBar1
        '
        Me.StatusBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusBar1.Location = New System.Drawing.Point(0, 378)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(600, 22)
        Me.StatusBar1.TabIndex = 3
        '
        'uiTextControl
        '
        Me.Controls.Add(Me.TextControl)
        Me.Controls.Add(Me.RulerBar2)
        Me.Controls.Add(Me.RulerBar1)
        Me.Controls.Add(Me.StatusBar1)
        Me.Name = "uiTextControl"
        Me.Size = New System.Drawing.Size(600, 400)
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents StatusBar1 As TXTextControl.StatusBar
    Friend WithEvents RulerBar1 As TXTextControl.RulerBar
    Friend WithEvents RulerBar2 As TXTextControl.RulerBar
    Friend WithEvents TextControl As TXTextControl.TextControl
    Friend WithEvents C1Spell1 As C1.Win.C1Spell.C1Spell
    Friend WithEvents C1Thesaurus1 As C1.Win.C1Thesaurus.C1Thesaurus
End Class
