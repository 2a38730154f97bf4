''' <summary>
''' Lets the user view and edit a repair record on a dialog. The constructor that takes an entity
''' copies its values into the controls through SetFields, while the parameterless one starts from a
''' new entity and leaves the controls at their designer defaults. OK writes every control back into
''' that entity and reports OK, and Cancel just closes without writing anything.
''' </summary>
Public Class dlgRepair
    Private Repair As Data.EntityClasses.RepairEntity
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Repair = New Data.EntityClasses.RepairEntity()

        'Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(ByVal item As Data.EntityClasses.RepairEntity)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Repair = item
        SetFields()
        'Add any initialization after the InitializeComponent() call.

    End Sub
    Protected Sub SetFields()
        RepairStatus.SetLabel(SchedulerStorage1)
        RepairStatus.SetStatus(SchedulerStorage1)
        RepairStatus.SetMapping(SchedulerStorage1)
        txtDescription.NoteText = Repair.Repairdescription
        ' A date equal to DateTime.MinValue counts as unset, so its editor stays empty instead of
        ' showing that value.
        If Not Repair.Enddate.Equals(DateTime.MinValue) Then
            txtEndDate.EditValue = Repair.Enddate
        End If
        If Not Repair.Inspectiondate.Equals(DateTime.MinValue) Then
            txtInspectionDate.EditValue = Repair.Inspectiondate
        End If
        txtRepairName.Text = Repair.Repairname
        ' Repairtype is used directly as the list position, so stored values must match the order
        ' of the combo items.
        txtRepairType.SelectedIndex = Repair.Repairtype
        If Not Repair.Startdate.Equals(DateTime.MinValue) Then
            txtStartDate.EditValue = Repair.Startdate
        End If
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Repair.Repairdescription = txtDescription.NoteText
        ' EditValue is assigned as is, so an empty editor's value goes into the date property
        ' unchanged.
        Repair.Enddate = txtEndDate.EditValue
        Repair.Inspectiondate = txtInspectionDate.EditValue
        Repair.Repairname = txtRepairName.Text
        Repair.Repairtype = txtRepairType.SelectedIndex
        Repair.Startdate = txtStartDate.EditValue

        ' Setting DialogResult closes a modal dialog, letting the caller read the updated entity.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
