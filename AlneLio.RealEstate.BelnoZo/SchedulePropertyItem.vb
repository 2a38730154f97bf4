' Creates reminders for a set of property leads. SetReminders starts the uiSchedule held in
' Reminder, and when that object raises NewReminder_Click, the handler gives the event's
' ReminderEntity one PropertyreminderEntity per lead and saves it.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports DevExpress.XtraEditors

Public Class SchedulePropertyItem

    Private Properties As EntityCollection
#Region " Class Member Declarations "
    Private WithEvents Reminder As New uiSchedule
#End Region

#Region "Schedulers"
    Public Sub New(ByVal Propertyleads As IEntityCollection2)

        Properties = Propertyleads

    End Sub

    Public Sub SetReminders()
        Reminder.NewReminder()
    End Sub

    ''' <summary>
    ''' Reminder here is the event's ReminderEntity, not the field; with no leads, the reminder is
    ''' saved with no property links.
    ''' </summary>
    Private Sub Reminder_NewReminder_Click(ByVal Reminder As ReminderEntity) Handles Reminder.NewReminder_Click

        Try
            For Each PropertyLead As PropertyleadEntity In Properties
                Dim newreminder As New PropertyreminderEntity
                newreminder.Createtimestamp = Date.Now
                newreminder.Updatetimestamp = Date.Now
                PropertyLead.Propertyreminder.Add(newreminder)
                Reminder.Propertyreminder.Add(newreminder)
            Next
            Database.SaveEntity(Reminder)
            XtraMessageBox.Show("Reminders were created successfully.", "Reminders")
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Reminder Errors")
        End Try

    End Sub

#End Region

End Class
