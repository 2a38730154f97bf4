' Shows repair entities as appointments in a scheduler calendar and manages opening, creating,
' saving and deleting them. The collection set through PropertyRepairs becomes the storage's data
' source. A double-click opens the selected repair, or a blank one, in a frmRepair form whose
' delete, save and new callbacks route back here. Every delete passes through one Yes/No prompt
' and is reported to the host through RepairDelete_Click. ConfirmedDeletes carries a single answer
' across the rest of a multi-appointment delete.
Imports DevExpress.XtraScheduler
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Public Class uiMaterialDeliverySchedule

    Dim Repairs As New EntityCollection(Of RepairEntity)
    Dim SelectedAppointment As Appointment
    ''' <summary>
    ''' Holds appointments that an earlier prompt in the same delete already approved; each is
    ''' removed as its own deleting event arrives.
    ''' </summary>
    Dim ConfirmedDeletes As New List(Of Appointment)
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Property PropertyRepairs() As EntityCollection(Of RepairEntity)
        Get
            Return Repairs
        End Get
        Set(ByVal value As EntityCollection(Of RepairEntity))
            Repairs = value
            ' Binding the same collection makes repairs added by SaveRepair appear as
            ' appointments.
            SchedulerStorage1.Appointments.DataSource = Repairs
        End Set
    End Property
    Public Sub DeleteRepairs()
        SchedulerControl1.DeleteSelectedAppointments()
    End Sub
    Public Event RepairDelete_Click(ByVal item As RepairEntity)
    Public Event ShowForm(ByVal frm As System.Windows.Forms.Form)

    Private Sub ShowRepair(ByVal Repair As RepairEntity)
        Dim f As New frmRepair(Repair)
        ' The form's buttons call back into this control, so a delete from the form still goes
        ' through the appointment deletion and its prompt.
        f.DeleteClick = New frmDetail.DeleteEntity(AddressOf DeleteRepair)
        f.SaveClick = New frmDetail.SaveEntity(AddressOf SaveRepair)
        f.NewClick = New frmDetail.NewEntity(AddressOf NewRepair)
        RaiseEvent ShowForm(f)
        f.Show()
    End Sub
    Private Sub DeleteRepair(ByVal Repair As IEntity2)
        ' Deletes the appointment bound to the passed entity, so it goes
        ' through the confirmation prompt.
        For Each apt As Appointment In SchedulerStorage1.Appointments.Items
            If apt.GetRow(SchedulerStorage1) Is Repair Then
                apt.Delete()
                ' Only this one appointment is deleted, so other selected appointments queued by
                ' the prompt are dropped and will still prompt later.
                ConfirmedDeletes.Clear()
                Exit For
            End If
        Next
    End Sub
    Public Sub NewRepair(ByVal sender As Object)
        Dim en As New RepairEntity()
        ShowRepair(en)
        en = Nothing
    End Sub
    Public Sub SaveRepair(ByVal Repair As IEntity2)
        ' Only new entities are added; saving an existing one does not add it again.
        If Repair.IsNew Then
            Repairs.Add(Repair)
        End If
    End Sub
    Public Sub OpenRepair()
        If SchedulerControl1.SelectedAppointments.Count > 0 Then
            ' With several appointments selected, only the first one opens.
            Dim sapt As Appointment = SchedulerControl1.SelectedAppointments(0)
            ShowRepair(sapt.GetRow(SchedulerStorage1))
        End If
    End Sub
    Private Sub SchedulerStorage1_AppointmentDeleting(ByVal sender As System.Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectCancelEventArgs) Handles SchedulerStorage1.AppointmentDeleting
        ' On No the delete is cancelled and the appointment stays; on Yes the host gets
        ' RepairDelete_Click for the repair being deleted. One answer covers the whole selection.
        Dim apt As Appointment = CType(e.Object, Appointment)
        ' Remove returns True for an already confirmed appointment, which then skips the prompt.
        ' For example, with A, B and C selected, answering Yes for A queues B and C, and they
        ' raise the event without prompting.
        If Not ConfirmedDeletes.Remove(apt) Then
            If DevExpress.XtraEditors.XtraMessageBox.Show("Are you sure you want to delete the selected Repairs?", "Delete Confirmation", Windows.Forms.MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                ' When the deleted appointment is not selected, as with a delete from the form,
                ' nothing is queued.
                If Me.SchedulerControl1.SelectedAppointments.Contains(apt) Then
                    For Each sel As Appointment In Me.SchedulerControl1.SelectedAppointments
                        If sel IsNot apt Then ConfirmedDeletes.Add(sel)
                    Next
                End If
            Else
                e.Cancel = True
                Return
            End If
        End If
        RaiseEvent RepairDelete_Click(apt.GetRow(SchedulerStorage1))
    End Sub

    Private Sub SchedulerControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SchedulerControl1.DoubleClick
        ' A double-click with nothing selected starts a new repair.
        If SchedulerControl1.SelectedAppointments.Count = 0 Then
            NewRepair(sender)
        Else
            OpenRepair()
        End If
    End Sub

    ''' <summary>
    ''' Each View method only switches the scheduler's active view type.
    ''' </summary>
    Public Sub ViewWeek()
        Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Week
    End Sub
    Public Sub ViewWorkWeek()
        Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.WorkWeek
    End Sub
    Public Sub ViewMonth()
        Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Month
    End Sub
    Public Sub ViewDay()
        Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Day
    End Sub
    Public Sub ViewTimeline()
        Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Timeline
    End Sub
End Class
