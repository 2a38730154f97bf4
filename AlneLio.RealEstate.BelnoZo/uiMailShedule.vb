' Shows letter schedule entities as appointments in a DevExpress scheduler by binding the Letters
' collection to SchedulerStorage1 as its data source. Callers assign LetterSchedule or call
' RefreshSchedule to rebind, and can remove every appointment of one campaign. Selection changes
' store the first selected appointment and raise LetterSelected with its row, which SelectedLetter
' also returns. The built-in edit form is suppressed, and tooltips are rewritten to show campaign
' and print details.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data


Public Class uiMailShedule


    Dim Letters As New EntityCollection(Of LetterscheduleEntity)
    ''' <summary>
    ''' Set only by the selection handler, so it keeps the last appointment even after the selection
    ''' is cleared.
    ''' </summary>
    Dim SelectedAppointment As DevExpress.XtraScheduler.Appointment
    Public Event DeleteCampaign_Click(ByVal Campaign As Data.EntityClasses.LettercampaignEntity)
    Public Event LetterSelected(ByVal Letter As Data.EntityClasses.LetterscheduleEntity)

    Public Property LetterSchedule() As EntityCollection(Of LetterscheduleEntity)
        Get
            Return Letters
        End Get
        Set(ByVal value As EntityCollection(Of LetterscheduleEntity))
            Letters = value
            ' Rebinding the storage makes the scheduler rebuild its appointments from the new
            ' collection.
            SchedulerStorage1.Appointments.DataSource = Letters
        End Set
    End Property

    Public ReadOnly Property SelectedLetter() As Data.EntityClasses.LetterscheduleEntity
        Get
            If SelectedAppointment IsNot Nothing Then
                Return SelectedAppointment.GetRow(SchedulerStorage1)
            Else
                Return Nothing
            End If
        End Get
    End Property

    Public Sub DeleteCampaignAppointments(ByVal campaign As Data.EntityClasses.LettercampaignEntity)
        ' The MinValue to MaxValue range asks the storage for every appointment it holds.
        Dim Appointments As AppointmentBaseCollection = SchedulerStorage1.GetAppointments(Date.MinValue, Date.MaxValue)
        Dim appoint As DevExpress.XtraScheduler.Appointment
        Dim rw As LetterscheduleEntity
        Try
            For Each appoint In Appointments
                rw = appoint.GetRow(SchedulerStorage1)
                ' Matches the row's Lettercampaign value against the campaign's Lettercampaignid,
                ' so only that campaign's letters are removed.
                If rw.Lettercampaign = campaign.Lettercampaignid Then
                    SchedulerStorage1.Appointments.Remove(appoint)
                End If
            Next
        Catch ex As Exception
            ' Any exception ends the loop, but appointments already removed stay removed.
            XtraMessageBox.Show(ex.ToString, "Delete Error")
        End Try
        rw = Nothing
        appoint = Nothing
        Appointments = Nothing
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub SchedulerControl1_EditAppointmentFormShowing(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.AppointmentFormEventArgs) Handles SchedulerControl1.EditAppointmentFormShowing
        ' Marking the event handled stops the scheduler from opening its default edit form.
        e.Handled = True
    End Sub

    Public Sub RefreshSchedule()
        SchedulerStorage1.Appointments.DataSource = Letters
    End Sub

    Private Function SelectedLetterSchedule() As LetterscheduleEntity
        Dim apt As Appointment = SchedulerControl1.SelectedAppointments(0)
        ' For a recurring appointment, the row is read from its pattern so the series' entity is
        ' returned.
        If apt.IsRecurring Then apt = apt.RecurrencePattern
        Return apt.GetRow(Me.SchedulerStorage1)
    End Function

    Private Sub SchedulerControl1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SchedulerControl1.SelectionChanged
        ' An empty selection raises nothing and leaves the previous SelectedAppointment in place.
        If SchedulerControl1.SelectedAppointments.Count = 0 Then
            Exit Sub
        End If

        SelectedAppointment = SchedulerControl1.SelectedAppointments(0)
        RaiseEvent LetterSelected(SelectedAppointment.GetRow(SchedulerStorage1))
    End Sub

    Private Sub uiMailShedule_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Bolds navigator dates that have appointments and opens the month view on today.
        DateNavigator1.BoldAppointmentDates = True
        DateNavigator1.DateTime = Date.Now
        SchedulerControl1.ActiveViewType = SchedulerViewType.Month
        Me.SchedulerControl1.GoToToday()
    End Sub
    Private Function GetCustomDescription(ByVal apt As AppointmentViewInfo) As String
        Dim CurrentObject As LetterscheduleEntity = apt.Appointment.GetRow(SchedulerStorage1)
        Dim Description As String = ""

        If Not CurrentObject Is Nothing AndAlso Not CurrentObject.Lettercampaign_ Is Nothing Then
            Description = String.Format("Campaign Name: {0}", CurrentObject.Lettercampaign_.Campaignname)
        End If

        ' A Printdate of Date.MinValue means no print date, so the line is omitted; with both
        ' values set the text is "Campaign Name: X", a line break, then "Letter Printed: date".
        If Not CurrentObject Is Nothing AndAlso Not CurrentObject.Printdate.Equals(Date.MinValue) Then
            If Description <> "" Then Description &= vbCrLf 'Add a line break if not the first item added
            Description &= String.Format("Letter Printed: {0}", CurrentObject.Printdate)
        End If


        Return Description
    End Function

    Private Sub ToolTip_BeforeShow(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerShowEventArgs) Handles ToolTip.BeforeShow
        Dim info As ToolTipController = CType(sender, ToolTipController)
        Dim apt As AppointmentViewInfo = CType(info.ActiveObject, AppointmentViewInfo)
        If apt Is Nothing Then Return
        e.IconType = ToolTipIconType.Information
        ' The scheduler's default tooltip text becomes the title and the body is replaced by the
        ' campaign description.
        e.Title = e.ToolTip
        e.ToolTip = GetCustomDescription(apt)
    End Sub

End Class
