<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgRepair
    Inherits BelnoZo.dlgBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgRepair))
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton
        Me.btnOK = New DevExpress.XtraEditors.SimpleButton
        Me.txtInspectionDate = New DevExpress.XtraEditors.DateEdit
        Me.txtRepairType = New DevExpress.XtraScheduler.UI.AppointmentLabelEdit
        Me.txtEndDate = New DevExpress.XtraEditors.DateEdit
        Me.txtStartDate = New DevExpress.XtraEditors.DateEdit
        Me.txtRepairName = New DevExpress.XtraEditors.TextEdit
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.txtDescription = New AlneLio.RealEstate.BelnoZo.uiNotePad
        Me.SchedulerStorage1 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        CType(Me.txtInspectionDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRepairType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRepairName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(560, 90)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 53)
        Me.btnCancel.TabIndex = 134
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(560, 20)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 53)
        Me.btnOK.TabIndex = 133
        Me.btnOK.Text = "&Ok"
        '
        'txtInspectionDate
        '
        Me.txtInspectionDate.EditValue = Nothing
        Me.txtInspectionDate.Location = New System.Drawing.Point(397, 53)
        Me.txtInspectionDate.Name = "txtInspectionDate"
        Me.txtInspectionDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtInspectionDate.Size = New System.Drawing.Size(141, 20)
        Me.txtInspectionDate.TabIndex = 141
        '
        'txtRepairType
        '
        Me.txtRepairType.Location = New System.Drawing.Point(397, 22)
        Me.txtRepairType.Name = "txtRepairType"
        Me.txtRepairType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtRepairType.Size = New System.Drawing.Size(141, 20)
        Me.txtRepairType.Storage = Me.SchedulerStorage1
        Me.txtRepairType.TabIndex = 138
        '
        'txtEndDate
        '
        Me.txtEndDate.EditValue = Nothing
        Me.txtEndDate.Location = New System.Drawing.Point(101, 84)
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtEndDate.Size = New System.Drawing.Size(141, 20)
        Me.txtEndDate.TabIndex = 137
        '
        'txtStartDate
        '
        Me.txtStartDate.EditValue = Nothing
        Me.txtStartDate.Location = New System.Drawing.Point(101, 53)
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtStartDate.Size = New System.Drawing.Size(141, 20)
        Me.txtStartDate.TabIndex = 136
        '
        'txtRepairName
        '
        Me.txtRepairName.Location = New System.Drawing.Point(101, 22)
        Me.txtRepairName.Name = "txtRepairName"
        Me.txtRepairName.Size = New System.Drawing.Size(183, 20)
        Me.txtRepairName.TabIndex = 135
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.txtDescription)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 127)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(526, 309)
        Me.GroupControl1.TabIndex = 142
        Me.GroupControl1.Text = "Repair Description"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 22)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl1.TabIndex = 143
        Me.LabelControl1.Text = "Repair Name"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(12, 53)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl2.TabIndex = 144
        Me.LabelControl2.Text = "Start Date"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 84)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl3.TabIndex = 145
        Me.LabelControl3.Text = "End Date"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(307, 22)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl4.TabIndex = 146
        Me.LabelControl4.Text = "Repair Type"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(307, 53)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(76, 13)
        Me.LabelControl6.TabIndex = 148
        Me.LabelControl6.Text = "Inspection Date"
        '
        'txtDescription
        '
        Me.txtDescription.AutoScroll = True
        Me.txtDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDescription.Location = New System.Drawing.Point(2, 20)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.NoteText = resources.GetString("txtDescription.NoteText")
        Me.txtDescription.Size = New System.Drawing.Size(522, 287)
        Me.txtDescription.TabIndex = 9
        '
        'SchedulerStorage1
        '
        Me.SchedulerStorage1.Appointments.Mappings.End = "Enddate"
        Me.SchedulerStorage1.Appointments.Mappings.Label = "Repairtype"
        Me.SchedulerStorage1.Appointments.Mappings.Start = "Startdate"
        Me.SchedulerStorage1.Appointments.Mappings.Status = "Status"
        Me.SchedulerStorage1.Appointments.Mappings.Subject = "Repairname"
        '
        'dlgRepair
        '
        Me.ClientSize = New System.Drawing.Size(654, 454)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.txtInspectionDate)
        Me.Controls.Add(Me.txtRepairType)
        Me.Controls.Add(Me.txtEndDate)
        Me.Controls.Add(Me.txtStartDate)
        Me.Controls.Add(Me.txtRepairName)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Name = "dlgRepair"
        Me.Text = "Repair"
        CType(Me.txtInspectionDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRepairType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRepairName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtInspectionDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtRepairType As DevExpress.XtraScheduler.UI.AppointmentLabelEdit
    Friend WithEvents txtEndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtStartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtRepairName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDescription As uiNotePad
    Friend WithEvents SchedulerStorage1 As DevExpress.XtraScheduler.SchedulerStorage
End Class
