<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgDoorKnockerPropertySelection
    Inherits AlneLio.RealEstate.BelnoZo.dlgSelectionBase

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
        Me.colCity = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colState = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colZip = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCounty = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colArea = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPropertytype = New DevExpress.XtraGrid.Columns.GridColumn
        Me.txtKnockingDate = New DevExpress.XtraEditors.DateEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.SchedulerStorage1 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.txtStatus = New DevExpress.XtraScheduler.UI.AppointmentStatusEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.txtLabel = New DevExpress.XtraScheduler.UI.AppointmentLabelEdit
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKnockingDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKnockingDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatus.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLabel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridControl1
        '
        Me.GridControl1.EmbeddedNavigator.Name = ""
        Me.GridControl1.Location = New System.Drawing.Point(26, 123)
        Me.GridControl1.Size = New System.Drawing.Size(646, 336)
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colCity, Me.colState, Me.colZip, Me.colCounty, Me.colArea, Me.colPropertytype})
        Me.GridView1.OptionsDetail.AllowZoomDetail = False
        Me.GridView1.OptionsDetail.EnableMasterViewMode = False
        Me.GridView1.OptionsDetail.ShowDetailTabs = False
        Me.GridView1.OptionsDetail.SmartDetailExpand = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'Bar2
        '
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        '
        'Bar3
        '
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        '
        'colSelectionvalue
        '
        Me.colSelectionvalue.Caption = "Address"
        Me.colSelectionvalue.FieldName = "Address"
        '
        'colCity
        '
        Me.colCity.Caption = "City"
        Me.colCity.FieldName = "City"
        Me.colCity.Name = "colCity"
        Me.colCity.Visible = True
        Me.colCity.VisibleIndex = 1
        Me.colCity.Width = 191
        '
        'colState
        '
        Me.colState.Caption = "State"
        Me.colState.FieldName = "State"
        Me.colState.Name = "colState"
        Me.colState.Visible = True
        Me.colState.VisibleIndex = 2
        Me.colState.Width = 101
        '
        'colZip
        '
        Me.colZip.Caption = "Zip"
        Me.colZip.FieldName = "Zip"
        Me.colZip.Name = "colZip"
        Me.colZip.Visible = True
        Me.colZip.VisibleIndex = 3
        Me.colZip.Width = 121
        '
        'colCounty
        '
        Me.colCounty.Caption = "County"
        Me.colCounty.FieldName = "County"
        Me.colCounty.Name = "colCounty"
        Me.colCounty.Visible = True
        Me.colCounty.VisibleIndex = 4
        Me.colCounty.Width = 177
        '
        'colArea
        '
        Me.colArea.Caption = "Area"
        Me.colArea.FieldName = "Area"
        Me.colArea.Name = "colArea"
        Me.colArea.Visible = True
        Me.colArea.VisibleIndex = 5
        Me.colArea.Width = 167
        '
        'colPropertytype
        '
        Me.colPropertytype.Caption = "Property Type"
        Me.colPropertytype.FieldName = "Propertytype"
        Me.colPropertytype.Name = "colPropertytype"
        Me.colPropertytype.Visible = True
        Me.colPropertytype.VisibleIndex = 6
        Me.colPropertytype.Width = 168
        '
        'txtKnockingDate
        '
        Me.txtKnockingDate.EditValue = Nothing
        Me.txtKnockingDate.Location = New System.Drawing.Point(112, 57)
        Me.txtKnockingDate.Name = "txtKnockingDate"
        Me.txtKnockingDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtKnockingDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.txtKnockingDate.Size = New System.Drawing.Size(153, 20)
        Me.txtKnockingDate.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(26, 57)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(68, 13)
        Me.LabelControl1.TabIndex = 10
        Me.LabelControl1.Text = "Knocking Date"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(390, 57)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(25, 13)
        Me.LabelControl3.TabIndex = 25
        Me.LabelControl3.Text = "Label"
        '
        'txtStatus
        '
        Me.txtStatus.Location = New System.Drawing.Point(440, 80)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtStatus.Size = New System.Drawing.Size(232, 20)
        Me.txtStatus.Storage = Me.SchedulerStorage1
        Me.txtStatus.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(390, 83)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl2.TabIndex = 24
        Me.LabelControl2.Text = "Status"
        '
        'txtLabel
        '
        Me.txtLabel.Location = New System.Drawing.Point(440, 54)
        Me.txtLabel.Name = "txtLabel"
        Me.txtLabel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtLabel.Size = New System.Drawing.Size(232, 20)
        Me.txtLabel.Storage = Me.SchedulerStorage1
        Me.txtLabel.TabIndex = 1
        '
        'dlgDoorKnockerPropertySelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(701, 499)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.txtStatus)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.txtLabel)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.txtKnockingDate)
        Me.Name = "dlgDoorKnockerPropertySelection"
        Me.Text = "Property Leads"
        Me.Controls.SetChildIndex(Me.txtKnockingDate, 0)
        Me.Controls.SetChildIndex(Me.LabelControl1, 0)
        Me.Controls.SetChildIndex(Me.GridControl1, 0)
        Me.Controls.SetChildIndex(Me.txtLabel, 0)
        Me.Controls.SetChildIndex(Me.LabelControl2, 0)
        Me.Controls.SetChildIndex(Me.txtStatus, 0)
        Me.Controls.SetChildIndex(Me.LabelControl3, 0)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKnockingDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKnockingDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatus.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLabel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents colCity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colState As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colZip As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCounty As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colArea As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPropertytype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtKnockingDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SchedulerStorage1 As DevExpress.XtraScheduler.SchedulerStorage
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtStatus As DevExpress.XtraScheduler.UI.AppointmentStatusEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtLabel As DevExpress.XtraScheduler.UI.AppointmentLabelEdit
End Class
