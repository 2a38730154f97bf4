' Turns the contacts passed to the constructor into scheduled mail: a single letter schedule, a
' multi-letter campaign, or a reminder, each linking one new recipient or reminder row per
' contact. SetLetterSchedule and SetMailCampaign each run their own selection dialog and save at
' once. SetReminders only starts the uiSchedule held in Reminder; the save happens later, in the
' handler for its NewReminder_Click event. Each path reports success or the full exception text in
' a message box.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports DevExpress.XtraEditors

Public Class ScheduleContactItem

    ''' <summary>
    ''' Recipients passed to the constructor; every scheduling path enumerates it as ContactEntity,
    ''' so each item must be a contact.
    ''' </summary>
    Private Contacts As EntityCollection

#Region " Class Member Declarations "
    ''' <summary>
    ''' WithEvents wires this instance's NewReminder_Click event to the handler below.
    ''' </summary>
    Private WithEvents Reminder As New uiSchedule
#End Region

#Region "Schedulers"
    Public Sub New(ByVal Recipients As IEntityCollection2)

        Contacts = Recipients

    End Sub
    ''' <summary>
    ''' Builds one letter schedule from the letter and start date chosen in the dialog; nothing is
    ''' saved when the dialog is cancelled or no letter is chosen, and the Using block still
    ''' disposes the dialog on that early Return.
    ''' </summary>
    Public Sub SetLetterSchedule()
        Using uForm As New dlgLetterSelection
        If uForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try

                If uForm.SelectedLetter Is Nothing Then
                    Return
                End If
                Dim calschedule As New LetterscheduleEntity
                calschedule.Template = uForm.SelectedLetter
                calschedule.Sheduledate = CDate(uForm.StartDate)
                calschedule.Updatetimestamp = Date.Now
                calschedule.Createuser = CurrentUser.GetCurrentUser.UserID
                calschedule.Updateuser = CurrentUser.GetCurrentUser.UserID
                ' Each new recipient is added to both the contact's and the schedule's collection,
                ' linking it to both; an empty Contacts still saves a schedule with no recipients.
                For Each Contactentry As ContactEntity In Contacts
                    Dim lmContact As New LetterrecipientEntity
                    DirectCast(Contactentry, ContactEntity).Letterrecipient.Add(lmContact)
                    calschedule.Letterrecipient.Add(lmContact)
                    lmContact.Createtimestamp = Date.Now
                    lmContact.Updatetimestamp = Date.Now
                    lmContact.Createuser = CurrentUser.GetCurrentUser.UserID
                    lmContact.Updateuser = CurrentUser.GetCurrentUser.UserID

                Next
                Database.SaveEntity(calschedule)
                XtraMessageBox.Show("Letter schedule was created successfully.", "Letters")
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Letter Schedule Error")
            End Try

        End If
        End Using
    End Sub
    ''' <summary>
    ''' Copies a stored mail campaign into a new letter campaign: one letter schedule per campaign
    ''' letter, each carrying one recipient per contact.
    ''' </summary>
    Public Sub SetMailCampaign()
        Using uForm As New dlgMailCampaignSelection
        If uForm.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim formtemp As AlneLio.RealEstate.Data.EntityClasses.MailcampaignEntity = uForm.SelectedCampaign
            If formtemp Is Nothing Then
                Return
            End If

            LetterBuilder.GetMailCampaign(formtemp)
            Dim newcampaign As New LettercampaignEntity
            Dim campaignletter As MailcampaignletterEntity
            Dim newLetter As LetterscheduleEntity
            Dim Contactentry As ContactEntity
            Dim lmContact As LetterrecipientEntity

            Try
                newcampaign.Campaignname = uForm.CampaignName

                newcampaign.Updatetimestamp = Date.Now
                newcampaign.Createuser = CurrentUser.GetCurrentUser.UserID
                newcampaign.Updateuser = CurrentUser.GetCurrentUser.UserID

                newcampaign.Startdate = uForm.StartDate

                For Each campaignletter In formtemp.Mailcampaignletter

                    newLetter = New LetterscheduleEntity

                    newLetter.Lettertemplate = campaignletter.Lettertemplate

                    ' Each letter is dated from the campaign start plus its day offset; offsets of
                    ' 0, 7 and 14 with four contacts give three schedules and twelve recipients.
                    newLetter.Sheduledate = newcampaign.Startdate.AddDays(campaignletter.Maildays)
                    newcampaign.Letterschedule.Add(newLetter)

                    For Each Contactentry In Contacts
                        lmContact = New LetterrecipientEntity

                        Contactentry.Letterrecipient.Add(lmContact)
                        newLetter.Letterrecipient.Add(lmContact)
                    Next

                Next
                Database.SaveEntity(newcampaign)
                XtraMessageBox.Show("Letters were scheduled successfully.", "Letter Schedule")
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Error Creating Letters")

            Finally
                formtemp = Nothing
                newLetter = Nothing
                campaignletter = Nothing
                Contactentry = Nothing
                lmContact = Nothing
            End Try
        End If
        End Using

    End Sub
    Public Sub SetReminders()
        Reminder.NewReminder()
    End Sub

    ''' <summary>
    ''' The parameter shadows the field of the same name, so inside this handler Reminder is the
    ''' event's ReminderEntity, which gets one ContactreminderEntity per contact before it is saved.
    ''' </summary>
    Private Sub Reminder_NewReminder_Click(ByVal Reminder As ReminderEntity) Handles Reminder.NewReminder_Click

        Try
            For Each Contactentry As ContactEntity In Contacts
                Dim newreminder As New ContactreminderEntity
                newreminder.Createtimestamp = Date.Now
                newreminder.Updatetimestamp = Date.Now
                DirectCast(Contactentry, ContactEntity).Contactreminder.Add(newreminder)
                Reminder.Contactreminder.Add(newreminder)
            Next
            Database.SaveEntity(Reminder)
            XtraMessageBox.Show("Reminders were created successfully.", "Reminders")
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Reminder Errors")
        End Try

    End Sub

#End Region

End Class
