' A scheduler control that binds door-knocking schedule entities to a scheduler storage, shows
' them as appointments and reports user actions to its host through events. Assigning
' PropertySchedule binds the collection and moves the view to today. SelectionChanged keeps
' SelectedAppointment current, and OpenProperty and OpenAppointment read from it. Deletion asks
' for confirmation in the storage's deleting handler, which raises Delete_Click for each selected
' entity and then removes it from the collection.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Company
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraScheduler

Public Class uiDoorKnockerSchedule

#Region "Class Member Declarations"
    ''' <summary>
    ''' Starts as an empty collection, so NewAppointment can add to it before a schedule is
    ''' assigned, but it is bound to the storage only once the PropertySchedule setter runs.
    ''' </summary>
    Private Schedule As New EntityCollection(Of DoorknockerscheduleEntity)
    ''' <summary>
    ''' Set only by SelectionChanged and not cleared when the selection empties, so it can still
    ''' hold the last selected appointment. For a recurring appointment it holds the recurrence
    ''' pattern.
    ''' </summary>
    Private SelectedAppointment As Appointment

#End Region

#Region "Events"
Public Event ItemSelected(ByVal item As DoorknockerscheduleEntity)
Public Event OpenPropertyLead_Click(ByVal PropertyLead As PropertyleadEntity)
Public Event Delete_Click(ByVal item As DoorknockerscheduleEntity)
Public Event Property_Added(ByVal item As PropertyleadEntity)
#End Region

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        DoorknockerStatus.SetLabel(Me.SchedulerStorage1)
        ' Labels and statuses are configured on the storage right after the designer creates it,
        ' before any data is bound.
        DoorknockerStatus.SetStatus(Me.SchedulerStorage1)

    End Sub

#Region "Class property declarations"
    Public Property PropertySchedule() As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of DoorknockerscheduleEntity)
        Get
            Return Schedule
        End Get
        Set(ByVal Value As AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of DoorknockerscheduleEntity))
            Me.Schedule = Value
            ' Assigning a new collection rebinds the scheduler's appointments to that instance.
            Me.SchedulerStorage1.Appointments.DataSource = Me.Schedule
            Me.SchedulerControl1.GoToToday()
        End Set
    End Property
#End Region

#Region "Property Implementations"
    Public Sub DeleteAppointments()
        Me.SchedulerControl1.DeleteSelectedAppointments()
    End Sub

    Public Sub NewAppointment()
        Dim selector As New dlgDoorKnockerPropertySelection()
        If selector.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' A dialog that returns OK with no selection adds nothing.
            If selector.SelectedProperties Is Nothing Then Exit Sub
            For Each Prop As PropertyleadEntity In selector.SelectedProperties

                ' One entity is created per chosen property, and every entity shares the dialog's
                ' date, status and label. For example, picking three properties gives three
                ' entries on the same date. Property_Added fires before the entity is attached to
                ' the lead and to the schedule.
                Dim Doorknock As New DoorknockerscheduleEntity
                Doorknock.Scheduledate = selector.KnockingDate
                Doorknock.Status = selector.Status
                Doorknock.Label = selector.Label
                Doorknock.Address_ = Prop.Address
                RaiseEvent Property_Added(Prop)
                ' Adding the entity to both the lead's child collection and Schedule links it to
                ' its lead and shows it in the bound scheduler.
                Prop.Doorknockerschedule.Add(Doorknock)

                Schedule.Add(Doorknock)
            Next
        End If
    End Sub

    Public Sub OpenProperty()
        If Me.SelectedAppointment Is Nothing Then Exit Sub
        ' GetRow returns the bound entity behind the appointment.
        Dim ScheduleItem As DoorknockerscheduleEntity = Me.SelectedAppointment.GetRow(Me.SchedulerStorage1)
        RaiseEvent OpenPropertyLead_Click(ScheduleItem.Propertylead)
    End Sub

    Public Sub OpenAppointment()
        ' Checks the live selection count, but then reads the cached SelectedAppointment.
        If Me.SchedulerControl1.SelectedAppointments.Count > 0 Then
            Dim ScheduleItem As DoorknockerscheduleEntity = Me.SelectedAppointment.GetRow(Me.SchedulerStorage1)
            With New dlgDoorKnockerSchedule(ScheduleItem)
                .ShowDialog()
            End With
        End If
    End Sub

    Public Sub Print()
        Me.SchedulerControl1.ShowPrintOptionsForm()
    End Sub

    Public Sub PrintPreview()
        Me.SchedulerControl1.ShowPrintPreview()
    End Sub

#End Region

#Region "Control Events"
    Private Sub SchedulerControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SchedulerControl1.DoubleClick
        ' A double-click with nothing selected starts a new entry. With a selection, it opens the
        ' edit dialog.
        If Me.SchedulerControl1.SelectedAppointments.Count = 0 Then
            Me.NewAppointment()
        Else
            Me.OpenAppointment()
        End If
    End Sub

    Private Sub SchedulerStorage1_AppointmentDeleting(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectCancelEventArgs) Handles SchedulerStorage1.AppointmentDeleting
        If DevExpress.XtraEditors.XtraMessageBox.Show("Are you sure you want to delete the selected Schedule?", "Delete Confirmation", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            ' Rows are gathered into a separate collection before any removal, so
            ' SelectedAppointments is not read while the bound collection is changing.
            Dim SelectedAppointments As New EntityCollection
            Try
                Dim x As Integer
                For x = 0 To SchedulerControl1.SelectedAppointments.Count - 1
                    SelectedAppointments.Add(SchedulerControl1.SelectedAppointments(x).GetRow(SchedulerStorage1))
                Next
                For x = 0 To SelectedAppointments.Count - 1
                    RaiseEvent Delete_Click(SelectedAppointments.Items(x))
                    PropertySchedule.Remove(SelectedAppointments.Items(x))
                Next
            Catch ex As Exception
                ' On an exception the full error text is shown, and the storage deletion is not
                ' cancelled.
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Delete Error")
            End Try
        Else
            ' Declining cancels the storage deletion, so the appointment stays.
            e.Cancel = True
        End If
    End Sub

    Private Sub SchedulerControl1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SchedulerControl1.SelectionChanged
        ' An empty selection leaves SelectedAppointment unchanged and raises no event.
        If Me.SchedulerControl1.SelectedAppointments.Count = 0 Then Exit Sub
        Me.SelectedAppointment = Me.SchedulerControl1.SelectedAppointments(0)
        ' For a recurring occurrence the pattern appointment is used, so GetRow maps to the stored
        ' entity.
        If Me.SelectedAppointment.IsRecurring Then
            Me.SelectedAppointment = Me.SelectedAppointment.RecurrencePattern
        End If
        Dim Item As DoorknockerscheduleEntity = Me.SelectedAppointment.GetRow(Me.SchedulerStorage1)
        RaiseEvent ItemSelected(Item)
        Item = Nothing
    End Sub
#End Region

End Class
