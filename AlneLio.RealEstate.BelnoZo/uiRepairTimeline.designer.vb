<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uiRepairTimeline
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
        Me.components = New System.ComponentModel.Container
        Dim TimeRuler1 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler
        Dim TimeRuler2 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uiRepairTimeline))
        Me.DateNavigator1 = New DevExpress.XtraScheduler.DateNavigator
        Me.SchedulerControl1 = New DevExpress.XtraScheduler.SchedulerControl
        Me.SchedulerStorage1 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.SplitterControl1 = New DevExpress.XtraEditors.SplitterControl
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colRepairname = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRepairamount = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCreatetimestamp = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRepairdescription = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemPopupContainerEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
        Me.PopUpNote = New DevExpress.XtraEditors.PopupContainerControl
        Me.UiNotePad1 = New AlneLio.RealEstate.BelnoZo.uiNotePad
        Me.colLaborcost = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colStartdate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Me.colEnddate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Me.colStatus = New DevExpress.XtraGrid.Columns.GridColumn
        Me.itmGridStatus = New DevExpress.XtraScheduler.UI.RepositoryItemAppointmentStatus
        Me.colRepairtype = New DevExpress.XtraGrid.Columns.GridColumn
        Me.itmGridLabel = New DevExpress.XtraScheduler.UI.RepositoryItemAppointmentLabel
        Me.colInspectiondate = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemDateEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Me.RepositoryItemAppointmentLabel1 = New DevExpress.XtraScheduler.UI.RepositoryItemAppointmentLabel
        Me.itmMaterialPopup = New DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopUpNote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopUpNote.SuspendLayout()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.itmGridStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.itmGridLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit3.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemAppointmentLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.itmMaterialPopup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DateNavigator1
        '
        Me.DateNavigator1.Dock = System.Windows.Forms.DockStyle.Top
        Me.DateNavigator1.Location = New System.Drawing.Point(0, 0)
        Me.DateNavigator1.Name = "DateNavigator1"
        Me.DateNavigator1.SchedulerControl = Me.SchedulerControl1
        Me.DateNavigator1.Size = New System.Drawing.Size(590, 165)
        Me.DateNavigator1.TabIndex = 0
        Me.DateNavigator1.View = DevExpress.XtraEditors.Controls.DateEditCalendarViewType.MonthInfo
        '
        'SchedulerControl1
        '
        Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Timeline
        Me.SchedulerControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SchedulerControl1.Location = New System.Drawing.Point(0, 165)
        Me.SchedulerControl1.Name = "SchedulerControl1"
        Me.SchedulerControl1.OptionsBehavior.ShowRemindersForm = False
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentCreate = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentEdit = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.Size = New System.Drawing.Size(590, 218)
        Me.SchedulerControl1.Start = New Date(2007, 7, 3, 0, 0, 0, 0)
        Me.SchedulerControl1.Storage = Me.SchedulerStorage1
        Me.SchedulerControl1.TabIndex = 1
        Me.SchedulerControl1.Text = "SchedulerControl1"
        Me.SchedulerControl1.Views.DayView.Enabled = False
        Me.SchedulerControl1.Views.DayView.TimeRulers.Add(TimeRuler1)
        Me.SchedulerControl1.Views.MonthView.Enabled = False
        Me.SchedulerControl1.Views.WeekView.Enabled = False
        Me.SchedulerControl1.Views.WorkWeekView.Enabled = False
        Me.SchedulerControl1.Views.WorkWeekView.TimeRulers.Add(TimeRuler2)
        '
        'SchedulerStorage1
        '
        Me.SchedulerStorage1.Appointments.Mappings.End = "Enddate"
        Me.SchedulerStorage1.Appointments.Mappings.Label = "Repairtype"
        Me.SchedulerStorage1.Appointments.Mappings.Start = "Startdate"
        Me.SchedulerStorage1.Appointments.Mappings.Status = "Status"
        Me.SchedulerStorage1.Appointments.Mappings.Subject = "Repairname"
        '
        'SplitterControl1
        '
        Me.SplitterControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitterControl1.Location = New System.Drawing.Point(0, 383)
        Me.SplitterControl1.Name = "SplitterControl1"
        Me.SplitterControl1.Size = New System.Drawing.Size(590, 6)
        Me.SplitterControl1.TabIndex = 2
        Me.SplitterControl1.TabStop = False
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        '
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(0, 389)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.itmGridStatus, Me.RepositoryItemAppointmentLabel1, Me.RepositoryItemDateEdit1, Me.RepositoryItemDateEdit2, Me.RepositoryItemDateEdit3, Me.itmGridLabel, Me.RepositoryItemPopupContainerEdit1, Me.itmMaterialPopup})
        Me.GridControl1.Size = New System.Drawing.Size(590, 123)
        Me.GridControl1.TabIndex = 3
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colRepairname, Me.colRepairamount, Me.colCreatetimestamp, Me.colRepairdescription, Me.colLaborcost, Me.colStartdate, Me.colEnddate, Me.colStatus, Me.colRepairtype, Me.colInspectiondate})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colRepairname
        '
        Me.colRepairname.Caption = "Repair Name"
        Me.colRepairname.FieldName = "Repairname"
        Me.colRepairname.Name = "colRepairname"
        Me.colRepairname.Visible = True
        Me.colRepairname.VisibleIndex = 0
        Me.colRepairname.Width = 181
        '
        'colRepairamount
        '
        Me.colRepairamount.Caption = "Repair Amount"
        Me.colRepairamount.DisplayFormat.FormatString = "c2"
        Me.colRepairamount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colRepairamount.FieldName = "Repairamount"
        Me.colRepairamount.GroupFormat.FormatString = "c2"
        Me.colRepairamount.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colRepairamount.Name = "colRepairamount"
        Me.colRepairamount.SummaryItem.DisplayFormat = "Repair Amount {0:c2}"
        Me.colRepairamount.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colRepairamount.Visible = True
        Me.colRepairamount.VisibleIndex = 1
        Me.colRepairamount.Width = 152
        '
        'colCreatetimestamp
        '
        Me.colCreatetimestamp.Caption = "Date Created"
        Me.colCreatetimestamp.DisplayFormat.FormatString = "d"
        Me.colCreatetimestamp.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colCreatetimestamp.FieldName = "Createtimestamp"
        Me.colCreatetimestamp.GroupFormat.FormatString = "d"
        Me.colCreatetimestamp.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colCreatetimestamp.Name = "colCreatetimestamp"
        Me.colCreatetimestamp.Visible = True
        Me.colCreatetimestamp.VisibleIndex = 9
        Me.colCreatetimestamp.Width = 140
        '
        'colRepairdescription
        '
        Me.colRepairdescription.Caption = "Description"
        Me.colRepairdescription.ColumnEdit = Me.RepositoryItemPopupContainerEdit1
        Me.colRepairdescription.Name = "colRepairdescription"
        Me.colRepairdescription.Visible = True
        Me.colRepairdescription.VisibleIndex = 2
        Me.colRepairdescription.Width = 210
        '
        'RepositoryItemPopupContainerEdit1
        '
        Me.RepositoryItemPopupContainerEdit1.AutoHeight = False
        Me.RepositoryItemPopupContainerEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemPopupContainerEdit1.Name = "RepositoryItemPopupContainerEdit1"
        Me.RepositoryItemPopupContainerEdit1.PopupControl = Me.PopUpNote
        '
        'PopUpNote
        '
        Me.PopUpNote.Controls.Add(Me.UiNotePad1)
        Me.PopUpNote.Location = New System.Drawing.Point(8, 173)
        Me.PopUpNote.Name = "PopUpNote"
        Me.PopUpNote.Size = New System.Drawing.Size(550, 246)
        Me.PopUpNote.TabIndex = 4
        '
        'UiNotePad1
        '
        Me.UiNotePad1.AutoScroll = True
        Me.UiNotePad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiNotePad1.Location = New System.Drawing.Point(0, 0)
        Me.UiNotePad1.Name = "UiNotePad1"
        Me.UiNotePad1.NoteText = resources.GetString("UiNotePad1.NoteText")
        Me.UiNotePad1.Size = New System.Drawing.Size(550, 246)
        Me.UiNotePad1.TabIndex = 0
        '
        'colLaborcost
        '
        Me.colLaborcost.Caption = "Labor Cost"
        Me.colLaborcost.DisplayFormat.FormatString = "c2"
        Me.colLaborcost.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colLaborcost.FieldName = "Laborcost"
        Me.colLaborcost.GroupFormat.FormatString = "c2"
        Me.colLaborcost.GroupFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colLaborcost.Name = "colLaborcost"
        Me.colLaborcost.SummaryItem.DisplayFormat = "Labor Amount {0:c2}"
        Me.colLaborcost.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
        Me.colLaborcost.Visible = True
        Me.colLaborcost.VisibleIndex = 3
        Me.colLaborcost.Width = 154
        '
        'colStartdate
        '
        Me.colStartdate.Caption = "Start Date"
        Me.colStartdate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.colStartdate.DisplayFormat.FormatString = "d"
        Me.colStartdate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colStartdate.FieldName = "Startdate"
        Me.colStartdate.GroupFormat.FormatString = "d"
        Me.colStartdate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colStartdate.Name = "colStartdate"
        Me.colStartdate.Visible = True
        Me.colStartdate.VisibleIndex = 4
        Me.colStartdate.Width = 144
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        Me.RepositoryItemDateEdit1.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        '
        'colEnddate
        '
        Me.colEnddate.Caption = "End Date"
        Me.colEnddate.ColumnEdit = Me.RepositoryItemDateEdit2
        Me.colEnddate.DisplayFormat.FormatString = "d"
        Me.colEnddate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colEnddate.FieldName = "Enddate"
        Me.colEnddate.GroupFormat.FormatString = "d"
        Me.colEnddate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colEnddate.Name = "colEnddate"
        Me.colEnddate.Visible = True
        Me.colEnddate.VisibleIndex = 5
        Me.colEnddate.Width = 124
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        Me.RepositoryItemDateEdit2.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        '
        'colStatus
        '
        Me.colStatus.Caption = "Status"
        Me.colStatus.ColumnEdit = Me.itmGridStatus
        Me.colStatus.FieldName = "Status"
        Me.colStatus.Name = "colStatus"
        Me.colStatus.Visible = True
        Me.colStatus.VisibleIndex = 6
        Me.colStatus.Width = 129
        '
        'itmGridStatus
        '
        Me.itmGridStatus.AutoHeight = False
        Me.itmGridStatus.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.itmGridStatus.Name = "itmGridStatus"
        '
        'colRepairtype
        '
        Me.colRepairtype.Caption = "Repair Type"
        Me.colRepairtype.ColumnEdit = Me.itmGridLabel
        Me.colRepairtype.FieldName = "Repairtype"
        Me.colRepairtype.Name = "colRepairtype"
        Me.colRepairtype.Visible = True
        Me.colRepairtype.VisibleIndex = 7
        Me.colRepairtype.Width = 133
        '
        'itmGridLabel
        '
        Me.itmGridLabel.AutoHeight = False
        Me.itmGridLabel.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.itmGridLabel.Name = "itmGridLabel"
        '
        'colInspectiondate
        '
        Me.colInspectiondate.Caption = "Inspection Date"
        Me.colInspectiondate.ColumnEdit = Me.RepositoryItemDateEdit3
        Me.colInspectiondate.DisplayFormat.FormatString = "d"
        Me.colInspectiondate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colInspectiondate.FieldName = "Inspectiondate"
        Me.colInspectiondate.GroupFormat.FormatString = "d"
        Me.colInspectiondate.GroupFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colInspectiondate.Name = "colInspectiondate"
        Me.colInspectiondate.Visible = True
        Me.colInspectiondate.VisibleIndex = 8
        Me.colInspectiondate.Width = 137
        '
        'RepositoryItemDateEdit3
        '
        Me.RepositoryItemDateEdit3.AutoHeight = False
        Me.RepositoryItemDateEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit3.Name = "RepositoryItemDateEdit3"
        Me.RepositoryItemDateEdit3.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        '
        'RepositoryItemAppointmentLabel1
        '
        Me.RepositoryItemAppointmentLabel1.AutoHeight = False
        Me.RepositoryItemAppointmentLabel1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemAppointmentLabel1.Name = "RepositoryItemAppointmentLabel1"
        '
        'itmMaterialPopup
        '
        Me.itmMaterialPopup.AutoHeight = False
        Me.itmMaterialPopup.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.itmMaterialPopup.Name = "itmMaterialPopup"
        '
        'uiRepairTimeline
        '
        Me.Controls.Add(Me.PopUpNote)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.SplitterControl1)
        Me.Controls.Add(Me.SchedulerControl1)
        Me.Controls.Add(Me.DateNavigator1)
        Me.Name = "uiRepairTimeline"
        Me.Size = New System.Drawing.Size(590, 512)
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPopupContainerEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopUpNote, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopUpNote.ResumeLayout(False)
        CType(Me.RepositoryItemDateEdit1.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.itmGridStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.itmGridLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit3.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemAppointmentLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.itmMaterialPopup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DateNavigator1 As DevExpress.XtraScheduler.DateNavigator
    Friend WithEvents SchedulerControl1 As DevExpress.XtraScheduler.SchedulerControl
    Friend WithEvents SchedulerStorage1 As DevExpress.XtraScheduler.SchedulerStorage
    Friend WithEvents SplitterControl1 As DevExpress.XtraEditors.SplitterControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colRepairname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRepairamount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCreatetimestamp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRepairdescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLaborcost As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStartdate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents colEnddate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents colStatus As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents itmGridStatus As DevExpress.XtraScheduler.UI.RepositoryItemAppointmentStatus
    Friend WithEvents RepositoryItemAppointmentLabel1 As DevExpress.XtraScheduler.UI.RepositoryItemAppointmentLabel
    Friend WithEvents colRepairtype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colInspectiondate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents itmGridLabel As DevExpress.XtraScheduler.UI.RepositoryItemAppointmentLabel
    Friend WithEvents PopUpNote As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents UiNotePad1 As uiNotePad
    Friend WithEvents RepositoryItemPopupContainerEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit
    Friend WithEvents itmMaterialPopup As DevExpress.XtraEditors.Repository.RepositoryItemPopupContainerEdit

End Class
