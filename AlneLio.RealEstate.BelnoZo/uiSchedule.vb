Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraEditors

''' <summary>
''' Calendar of reminders, bound to the collection set through ReminderList. New reminders are
''' handed to the host through NewReminder_Click so it can link them to its contact or property;
''' Save stores the list itself where no host record does.
''' </summary>
Public Class uiSchedule

#Region "Class Member Declarations"
    Private Reminders As New EntityCollection(Of ReminderEntity)
    Private RemoveTracker As New EntityCollection(Of ReminderEntity)
#End Region

#Region "Events"
    Public Event NewReminder_Click(ByVal Reminder As ReminderEntity)
    Public Event ReminderSelected(ByVal Reminder As ReminderEntity)
#End Region

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "Class property declarations"
    ''' <summary>
    ''' Removed reminders go to the collection's own tracker when the host set one, else to this
    ''' control's, which Save deletes. Nothing shows an empty calendar.
    ''' </summary>
    Public Property ReminderList() As EntityCollection(Of ReminderEntity)
        Get
            Return Reminders
        End Get
        Set(ByVal value As EntityCollection(Of ReminderEntity))
            Reminders = value
            If Reminders Is Nothing Then Reminders = New EntityCollection(Of ReminderEntity)
            If Reminders.RemovedEntitiesTracker Is Nothing Then Reminders.RemovedEntitiesTracker = RemoveTracker
            Me.SchedulerStorage1.Appointments.DataSource = Reminders
            Me.SchedulerControl1.GoToToday()
        End Set
    End Property

    ''' <summary>
    ''' The first selected reminder, or Nothing when none is selected.
    ''' </summary>
    Public ReadOnly Property SelectedReminder() As ReminderEntity
        Get
            If Me.SchedulerControl1.SelectedAppointments.Count = 0 Then Return Nothing
            Return CType(Me.SchedulerControl1.SelectedAppointments(0).GetRow(Me.SchedulerStorage1), ReminderEntity)
        End Get
    End Property
#End Region

#Region "Reminders"
    ''' <summary>
    ''' The new reminder starts at the next full hour for the current user; it joins the list and
    ''' is raised only when the user confirms the reminder dialog.
    ''' </summary>
    Public Sub NewReminder()
        Dim Reminder As New ReminderEntity
        With Reminder
            .Startdate = Date.Today.AddHours(Date.Now.Hour + 1)
            .Enddate = .Startdate.AddMinutes(30)
            .User = CurrentUser.GetCurrentUser.UserID
            .Createtimestamp = Date.Now
            .Updatetimestamp = Date.Now
        End With
        If EditReminder(Reminder) Then
            Reminders.Add(Reminder)
            Me.SchedulerControl1.RefreshData()
            RaiseEvent NewReminder_Click(Reminder)
        End If
    End Sub

    Public Sub OpenReminder()
        Dim Reminder As ReminderEntity = SelectedReminder
        If Reminder Is Nothing Then Exit Sub
        If EditReminder(Reminder) Then Me.SchedulerControl1.RefreshData()
    End Sub

    Private Function EditReminder(ByVal Reminder As ReminderEntity) As Boolean
        Using dlg As New dlgReminder(Reminder)
            Return dlg.ShowDialog() = DialogResult.OK
        End Using
    End Function

    ''' <summary>
    ''' Removes the selected reminders from the list after one confirmation; the delete itself is
    ''' done by the next save through the removal tracker.
    ''' </summary>
    Public Sub DeleteReminders()
        If Me.SchedulerControl1.SelectedAppointments.Count = 0 Then Exit Sub
        If XtraMessageBox.Show("Are you sure you want to delete the selected Reminder(s)?", "Delete Confirmation", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Try
                ' Rows are copied out first because removing them rebuilds the selection.
                Dim Selected As New List(Of ReminderEntity)
                For x As Integer = 0 To Me.SchedulerControl1.SelectedAppointments.Count - 1
                    Selected.Add(CType(Me.SchedulerControl1.SelectedAppointments(x).GetRow(Me.SchedulerStorage1), ReminderEntity))
                Next
                For Each Reminder As ReminderEntity In Selected
                    Reminders.Remove(Reminder)
                Next
                Me.SchedulerControl1.RefreshData()
                RaiseEvent ReminderSelected(SelectedReminder)
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Delete Error")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Saves changed and new reminders and deletes removed ones in one unit of work.
    ''' </summary>
    Public Sub Save()
        Dim uow As New UnitOfWork2
        If RemoveTracker.Count > 0 Then uow.AddCollectionForDelete(RemoveTracker)
        For Each Reminder As ReminderEntity In Reminders
            If Reminder.IsDirty Then uow.AddForSave(Reminder, Nothing, True)
        Next
        Try
            Database.SaveUnitOfWork(uow)
            RemoveTracker.Clear()
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Save Error")
        End Try
    End Sub
#End Region

#Region "Views and printing"
    Public Sub ViewDay()
        Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Day
    End Sub

    Public Sub ViewWeek()
        Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Week
    End Sub

    Public Sub ViewWorkWeek()
        Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.WorkWeek
    End Sub

    Public Sub ViewMonth()
        Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Month
    End Sub

    Public Sub ViewTimeline()
        Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Timeline
    End Sub

    Public Sub Print()
        Me.SchedulerControl1.ShowPrintOptionsForm()
    End Sub

    Public Sub PrintPreview()
        Me.SchedulerControl1.ShowPrintPreview()
    End Sub
#End Region

#Region "Control Events"
    ''' <summary>
    ''' Double-click with nothing selected adds a reminder; otherwise it opens the selected one.
    ''' </summary>
    Private Sub SchedulerControl1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SchedulerControl1.DoubleClick
        If Me.SchedulerControl1.SelectedAppointments.Count = 0 Then
            Me.NewReminder()
        Else
            Me.OpenReminder()
        End If
    End Sub

    Private Sub SchedulerControl1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SchedulerControl1.SelectionChanged
        RaiseEvent ReminderSelected(SelectedReminder)
    End Sub
#End Region

End Class
