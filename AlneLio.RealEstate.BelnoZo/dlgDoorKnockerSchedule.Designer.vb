<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgDoorKnockerSchedule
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
        Me.components = New System.ComponentModel.Container
        Me.SchedulerStorage1 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.txtStatus = New DevExpress.XtraScheduler.UI.AppointmentStatusEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.txtScheduleDate = New DevExpress.XtraEditors.DateEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.txtLabel = New DevExpress.XtraScheduler.UI.AppointmentLabelEdit
        Me.txtProperty = New DevExpress.XtraEditors.ButtonEdit
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtScheduleDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtScheduleDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProperty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(380, 89)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 40)
        Me.btnCancel.TabIndex = 25
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(380, 35)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 40)
        Me.btnOK.TabIndex = 24
        Me.btnOK.Text = "&Ok"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(30, 38)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl4.TabIndex = 23
        Me.LabelControl4.Text = "Property"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(30, 103)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl3.TabIndex = 21
        Me.LabelControl3.Text = "Label"
        '
        'txtStatus
        '
        Me.txtStatus.Location = New System.Drawing.Point(111, 129)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtStatus.Size = New System.Drawing.Size(153, 20)
        Me.txtStatus.Storage = Me.SchedulerStorage1
        Me.txtStatus.TabIndex = 3
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(30, 77)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl2.TabIndex = 19
        Me.LabelControl2.Text = "Scheduled Date"
        '
        'txtScheduleDate
        '
        Me.txtScheduleDate.EditValue = Nothing
        Me.txtScheduleDate.Location = New System.Drawing.Point(111, 77)
        Me.txtScheduleDate.Name = "txtScheduleDate"
        Me.txtScheduleDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtScheduleDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtScheduleDate.Size = New System.Drawing.Size(118, 20)
        Me.txtScheduleDate.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(30, 129)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl1.TabIndex = 17
        Me.LabelControl1.Text = "Status"
        '
        'txtLabel
        '
        Me.txtLabel.Location = New System.Drawing.Point(111, 103)
        Me.txtLabel.Name = "txtLabel"
        Me.txtLabel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtLabel.Size = New System.Drawing.Size(153, 20)
        Me.txtLabel.Storage = Me.SchedulerStorage1
        Me.txtLabel.TabIndex = 2
        '
        'txtProperty
        '
        Me.txtProperty.Location = New System.Drawing.Point(111, 38)
        Me.txtProperty.Name = "txtProperty"
        Me.txtProperty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtProperty.Size = New System.Drawing.Size(233, 20)
        Me.txtProperty.TabIndex = 0
        '
        'dlgDoorKnockerSchedule
        '
        Me.ClientSize = New System.Drawing.Size(467, 177)
        Me.Controls.Add(Me.txtProperty)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.txtStatus)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtScheduleDate)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtLabel)
        Me.Name = "dlgDoorKnockerSchedule"
        Me.Text = "Schedule Item"
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtScheduleDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtScheduleDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProperty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SchedulerStorage1 As DevExpress.XtraScheduler.SchedulerStorage
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtStatus As DevExpress.XtraScheduler.UI.AppointmentStatusEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtScheduleDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLabel As DevExpress.XtraScheduler.UI.AppointmentLabelEdit
    Friend WithEvents txtProperty As DevExpress.XtraEditors.ButtonEdit
End Class
