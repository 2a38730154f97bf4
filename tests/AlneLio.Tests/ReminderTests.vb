Imports System.Windows.Forms
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.BelnoZo
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

''' <summary>
''' The reminder, letter and search jobs through the classes the list and search
''' windows call, on one file made by SetupDatabase.
''' </summary>
<Collection("Database")>
Public Class ReminderTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new test class instance for every test, so each test gets its own Answerer,
    ''' with empty caption, type and filler lists and a timer that runs from construction until
    ''' Dispose.
    ''' </summary>
    Private Answer As New Answerer
    ''' <summary>
    ''' Shared across instances, so the value that UseSetupDatabase returns in one test's
    ''' constructor is passed into it again by the next test's constructor.
    ''' </summary>
    Private Shared Folder As String

    Public Sub New()
        ' The result is stored back into the shared field, and the Answerer's caption list is
        ' handed over with it.
        Folder = UseSetupDatabase(Folder, Answer.Captions)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Open forms are disposed first and the Answerer's timer is stopped after them, while the
        ' timer is still running.
        DisposeOpenForms()
        Answer.Dispose()
    End Sub

#Region " Helpers "

    ''' <summary>Clicks a bar item of a form as the user does.</summary>
    Private Shared Sub Click(ByVal form As Object, ByVal item As String)
        ' PerformClick runs the item's click handlers synchronously; any modal dialog they open is
        ' answered by the Answerer's timer inside that dialog's own message loop. The DoEvents
        ' afterwards dispatches messages the handlers left queued before the test goes on.
        CType(Part(form, item), DevExpress.XtraBars.BarItem).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Until disposed, answers every modal window shown on this thread with Yes and keeps its
    ''' caption, except that a dialog with a filler set for its type is filled in by it instead.
    ''' </summary>
    Private Class Answerer
        Implements IDisposable
        ''' <summary>
        ''' A Windows Forms timer ticks through the UI thread's message queue, so it fires only
        ''' while some message loop runs, such as a modal ShowDialog loop or Application.DoEvents.
        ''' At 50 ms, an open modal is handled within about one interval of appearing.
        ''' </summary>
        Private WithEvents Timer As New Timer With {.Interval = 50}
        ''' <summary>
        ''' A form's caption is added on every tick that finds it still open and modal, so a dialog
        ''' that a filler leaves open is recorded again on the next tick.
        ''' </summary>
        Public ReadOnly Captions As New List(Of String)
        ''' <summary>
        ''' Runtime types of the handled modals, in the same order as Captions; tests check it for
        ''' dialogs whose caption they do not test.
        ''' </summary>
        Public ReadOnly Shown As New List(Of Type)
        ''' <summary>
        ''' Keyed by exact runtime type, and each entry is used once: it is removed before it runs.
        ''' </summary>
        Public ReadOnly Fillers As New Dictionary(Of Type, Action(Of Form))
        Public Sub New()
            Timer.Start()
        End Sub
        Public Sub Fill(Of T As Form)(ByVal action As Action(Of T))
            ' Wraps the typed action in an Action(Of Form) that casts the form back to T.
            ' Assigning by key replaces any earlier unused filler for the same type, so only the
            ' latest Fill for a type takes effect.
            Fillers(GetType(T)) = Sub(f) action(CType(f, T))
        End Sub
        Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
            ' ToList takes a snapshot because a filler, or setting DialogResult, closes forms and
            ' changes Application.OpenForms while the loop runs. The Modal filter keeps only forms
            ' shown with ShowDialog, so forms shown with Show are never touched.
            For Each form As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                Captions.Add(form.Text)
                Shown.Add(form.GetType())
                ' The lookup uses the exact type, so Fill(Of Form) matches only a modal whose
                ' runtime type is Form itself and never a subclass; the print preview check relies
                ' on this.
                If Fillers.ContainsKey(form.GetType()) Then
                    Dim action As Action(Of Form) = Fillers(form.GetType())
                    ' Removing the entry before the action runs matters because actions call
                    ' Click, whose DoEvents can dispatch another tick re-entrantly while this one
                    ' is still running; without the removal, the same dialog would be filled
                    ' twice.
                    Fillers.Remove(form.GetType())
                    action(form)
                Else
                    ' Setting DialogResult on a modal form closes it, and its ShowDialog call
                    ' returns Yes.
                    form.DialogResult = DialogResult.Yes
                End If
            Next
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            Timer.Dispose()
        End Sub
    End Class

    Private Shared Function NewSeller(ByVal first As String, ByVal last As String) As SellerEntity
        ' Module is set to "Seller Lead". The test fails at once if SaveEntity returns False, and
        ' callers then rely on the saved entity's Contactid.
        Dim seller As New SellerEntity With {.Firstname = first, .Lastname = last, .Module = "Seller Lead"}
        Assert.True(Database.SaveEntity(seller))
        Return seller
    End Function

    ''' <summary>Selects the appointment of the row in a calendar, as a click on it does.</summary>
    Private Shared Sub SelectAppointment(ByVal calendar As Object, ByVal row As Object)
        ' SchedulerControl1 and SchedulerStorage1 are members of the calendar reached through
        ' Part.
        Dim control As DevExpress.XtraScheduler.SchedulerControl = Part(calendar, "SchedulerControl1")
        Dim storage As DevExpress.XtraScheduler.SchedulerStorage = Part(calendar, "SchedulerStorage1")
        ' The appointment is matched by reference to the row object over the full date range, so
        ' the row must be the very entity held by that calendar, not a copy read elsewhere. Single
        ' throws if there is no match or more than one.
        Dim apt As DevExpress.XtraScheduler.Appointment = storage.GetAppointments(Date.MinValue, Date.MaxValue).Cast(Of DevExpress.XtraScheduler.Appointment)().Single(Function(a) a.GetRow(storage) Is row)
        ' Clearing first leaves this appointment as the only selection.
        control.SelectedAppointments.Clear()
        control.SelectedAppointments.Add(apt)
        ' The control's non-public OnSelectionChanged is invoked by reflection so that the
        ' window's selection handlers run as they do after a click. If the method is not found,
        ' GetMethod returns Nothing and the call throws NullReferenceException.
        control.GetType().GetMethod("OnSelectionChanged", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, Nothing)
    End Sub

#End Region

    <Fact>
    Public Sub ReminderForTwoSellersShowsOnBothAndInTheCalendarUntilDeletedThere()
        ' Two sellers share the last name "Reminded" and both are picked.
        Dim a As SellerEntity = NewSeller("Ann", "Reminded"), b As SellerEntity = NewSeller("Bob", "Reminded")
        ' The third seller is saved but left out of the picked collection.
        NewSeller("Cid", "Other")
        Dim picked As New EntityCollection(New FactoryClasses.SellerEntityFactory)
        picked.Add(a) : picked.Add(b)
        ' Midnight three days from today plus ten hours, which is 10:00 on that day; the
        ' reminder's Startdate is later compared with it exactly, time included.
        Dim due As Date = Date.Today.AddDays(3).AddHours(10)
        ' The filler is registered before SetReminders because that call blocks in ShowDialog
        ' until the timer fills the dialog and clicks OK.
        Answer.Fill(Of dlgReminder)(Sub(d)
                                       CType(Part(d, "txtSubject"), Control).Text = "Call back"
                                       CType(Part(d, "txtStart"), DevExpress.XtraEditors.DateEdit).DateTime = due
                                       CType(Part(d, "btnOK"), Button).PerformClick()
                                       End Sub)
        Dim schedule As New ScheduleContactItem(picked)
        schedule.SetReminders()
        ' The check only proves that some modal with the caption "Reminders" appeared during the
        ' call.
        Assert.Contains("Reminders", Answer.Captions)
        For Each seller As SellerEntity In picked
            ' Single also fails if a seller received the reminder twice.
            Assert.Equal("Call back", ReminderBuilder.GetContactReminders(seller).Single().Subject)
        Next

        ' The Reminders window shows it on its date with both sellers; Open edits it, and Delete
        ' and Save remove it from both.
        Dim window As New frmSchedule
        Dim calendar As uiSchedule = Part(window, "UiReminder1")
        ' Found by subject among the reminders this window loaded.
        Dim reminder As ReminderEntity = calendar.ReminderList.Single(Function(r) r.Subject = "Call back")
        Assert.Equal(due, reminder.Startdate)
        SelectAppointment(calendar, reminder)
        ' Both lists of contact ids are sorted before comparing, so the order of the contact list
        ' does not matter.
        Assert.Equal({a.Contactid, b.Contactid}.OrderBy(Function(x) x), CType(Part(window, "UiContactList1"), uiListBase).Entities.Cast(Of ContactEntity)().Select(Function(c) c.Contactid).OrderBy(Function(x) x))
        ' The answer is registered before Open, so the edit dialog gets the new subject; Save then
        ' writes it.
        AnswerReminder("Call back soon")
        Click(window, "itmOpen")
        Click(window, "itmSave")
        Assert.Equal("Call back soon", ReminderBuilder.GetContactReminders(a).Single().Subject)
        ' Delete and then Save must remove the reminder for both sellers and from the current
        ' user's full reminder list. The StartsWith check covers both the first subject and the
        ' edited one.
        Click(window, "itmDelete")
        Click(window, "itmSave")
        Assert.DoesNotContain("Save Error", Answer.Captions)
        Assert.Empty(ReminderBuilder.GetContactReminders(a))
        Assert.Empty(ReminderBuilder.GetContactReminders(b))
        Assert.DoesNotContain(ReminderBuilder.GetAllReminder(CurrentUser.GetCurrentUser.User), Function(r) r.Subject.StartsWith("Call back"))
    End Sub


    ''' <summary>Selects the rows of a grid control, as the user clicks them.</summary>
    Private Shared Sub SelectRows(ByVal gridControl As Object, ByVal rows As IEnumerable(Of Object))
        ' Grid is the DataGridView inside the grid control and DataSource is its bound list; rows
        ' are found by IndexOf, so a row that is not in the list gives -1 and Rows(-1) throws.
        Dim grid As DataGridView = Part(gridControl, "Grid")
        Dim list As IList = CType(Part(gridControl, "DataSource"), IList)
        grid.ClearSelection()
        For Each row As Object In rows
            Dim r As Integer = list.IndexOf(row)
            ' A DataGridView only accepts a visible cell as CurrentCell, hence the first visible
            ' cell. Moving the current cell moves the current row, just as a click does; the last
            ' row given ends up current.
            grid.CurrentCell = grid.Rows(r).Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
        Next
        ' Moving the current cell can reset the selection, so a second pass sets Selected on every
        ' row once all the moves are done.
        For Each row As Object In rows
            grid.Rows(list.IndexOf(row)).Selected = True
        Next
    End Sub

    <Fact>
    Public Sub CampaignOfTwoLettersSchedulesThemOnTheStartDateAnd14DaysLater()
        ' The GUID suffix keeps template names unique across runs on the same file, so the filters
        ' below match only these two templates.
        Dim intro As New LettertemplateEntity With {.Name = "Intro " & Guid.NewGuid().ToString("N")}
        Dim follow As New LettertemplateEntity With {.Name = "Follow " & Guid.NewGuid().ToString("N")}
        Assert.True(Database.SaveEntity(intro)) : Assert.True(Database.SaveEntity(follow))

        ' New on the Mail Campaigns list, Letter Add picks both templates, the second is set
        ' to day 14, Save.
        Dim list As uiListBase = Part(New frmMailCampaignList, "uiList")
        ' NewEntity opens the campaign dialog without blocking, and Single requires it to be the
        ' only such dialog open.
        list.NewEntity()
        Dim window As dlgMailCampaign = Application.OpenForms.OfType(Of dlgMailCampaign)().Single()
        ' Campaign is the dialog's entity. The test edits that object directly and later finds the
        ' same object in the list.
        Dim campaign As MailcampaignEntity = Part(window, "Campaign")
        Answer.Fill(Of dlgTemplateSelection)(Sub(d)
                                                 Dim rows As IEnumerable = CType(Part(Part(d, "GridControl1"), "DataSource"), IEnumerable)
                                                 ' Both templates are chosen from the selection
                                                 ' grid's own row objects, because SelectRows finds
                                                 ' rows by IndexOf.
                                                 SelectRows(Part(d, "GridControl1"), rows.Cast(Of TemplateEntity)().Where(Function(t) t.Templateid = intro.Templateid OrElse t.Templateid = follow.Templateid).Cast(Of Object)().ToList())
                                                 Click(d, "itmSelect")
                                             End Sub)
        Click(window, "itmLetterAdd")
        Assert.Equal(2, campaign.Mailcampaignletter.Count)
        ' Maildays are set on the entities themselves: the intro letter is sent on day 0 and the
        ' follow-up on day 14.
        campaign.Mailcampaignletter.Single(Function(l) l.Lettertemplate = follow.Templateid).Maildays = 14
        campaign.Mailcampaignletter.Single(Function(l) l.Lettertemplate = intro.Templateid).Maildays = 0
        CType(Part(window, "txtCampaignName"), Control).Text = "Spring"
        Click(window, "itmSave")
        ' The second Save runs on a campaign that has already been saved. Neither Save may show a
        ' "Campaign Was Not Saved" window.
        Click(window, "itmSave")
        Assert.DoesNotContain("Campaign Was Not Saved", Answer.Captions)
        Assert.Contains(campaign, list.Entities.Cast(Of MailcampaignEntity)())

        ' Reopened, the campaign keeps both letters with their own days.
        Dim reopened As New MailcampaignEntity(campaign.Mailcampaignid)
        Dim again As New dlgMailCampaign(reopened)
        Click(again, "itmSave")
        LetterBuilder.GetMailCampaign(reopened)
        Assert.Equal("Spring", reopened.Name)
        ' The days are sorted before the comparison, so the order in which letters are read back
        ' does not matter.
        Assert.Equal({0, 14}, reopened.Mailcampaignletter.Select(Function(l) l.Maildays).OrderBy(Function(x) x))

        ' The campaign applied to a seller from a chosen date schedules both letters.
        Dim seller As SellerEntity = NewSeller("Dee", "Campaign")
        ' The start date is midnight five days from today. With days 0 and 14, the letters are due
        ' at start and start plus 14 days; if start is day D, they fall on D and D+14.
        Dim start As Date = Date.Today.AddDays(5)
        Answer.Fill(Of dlgMailCampaignSelection)(Sub(d)
                                                     Dim rows As IEnumerable = CType(Part(Part(d, "GridControl1"), "DataSource"), IEnumerable)
                                                     SelectRows(Part(d, "GridControl1"), rows.Cast(Of MailcampaignEntity)().Where(Function(c) c.Mailcampaignid = campaign.Mailcampaignid).Cast(Of Object)().ToList())
                                                     ' EditValue is set on the date editor directly, as
                                                     ' typing a date would set it.
                                                     CType(Part(d, "txtStartDate"), DevExpress.XtraEditors.BaseEdit).EditValue = start
                                                     Click(d, "itmSelect")
                                                 End Sub)
        Dim picked As New EntityCollection(New FactoryClasses.SellerEntityFactory)
        picked.Add(seller)
        Dim schedule As New ScheduleContactItem(picked)
        schedule.SetMailCampaign()
        Assert.Contains("Letter Schedule", Answer.Captions)
        Dim letters As New EntityCollection(Of LetterscheduleEntity)
        LetterBuilder.GetLetters(letters)
        ' Only letters of the campaign named "Spring" are kept, ordered by date, so the first is
        ' the day-0 intro letter and the second the day-14 follow-up.
        Dim mine As List(Of LetterscheduleEntity) = letters.Where(Function(l) l.Lettercampaign_ IsNot Nothing AndAlso l.Lettercampaign_.Campaignname = "Spring").OrderBy(Function(l) l.Sheduledate).ToList()
        Assert.Equal({start, start.AddDays(14)}, mine.Select(Function(l) l.Sheduledate))
        Assert.Equal({intro.Templateid, follow.Templateid}, mine.Select(Function(l) l.Lettertemplate))
        ' Each scheduled letter must have exactly one recipient, the seller.
        Assert.All(mine, Sub(l) Assert.Equal(seller.Contactid, l.Letterrecipient.Single().Contact))

        ' Delete Campaign on one of its letters removes both letters from the window and the file.
        Dim window2 As New frmMailingSchedule
        Dim calendar As uiMailShedule = Part(window2, "UiMailShedule1")
        ' The calendar's own entity is looked up by id, because SelectAppointment matches rows by
        ' reference and the objects read by GetLetters are different ones.
        SelectAppointment(calendar, calendar.LetterSchedule.Single(Function(l) l.Letterscheduleid = mine(0).Letterscheduleid))
        Click(window2, "itmDeleteCampaign")
        ' Pumps messages until the window's background worker is done, so its completion handler
        ' runs on this thread before the asserts; without this, the checks would race the delete.
        Do While CType(Part(window2, "UpdateUOW"), System.ComponentModel.BackgroundWorker).IsBusy : Application.DoEvents() : Loop
        Assert.DoesNotContain(calendar.LetterSchedule, Function(l) l.Lettercampaign = mine(0).Lettercampaign)
        letters = New EntityCollection(Of LetterscheduleEntity)
        LetterBuilder.GetLetters(letters)
        ' A fresh read from the file must hold no letter of the campaign either.
        Assert.DoesNotContain(letters, Function(l) l.Lettercampaign = mine(0).Lettercampaign)
    End Sub


    <Fact>
    Public Sub RemoveWithTwoLettersSelectedRemovesJustThoseTwo()
        Dim names As New List(Of String)
        For i As Integer = 1 To 3
            ' Three templates with unique names; the names list picks exactly these in the
            ' selection grid.
            Dim template As New LettertemplateEntity With {.Name = "Letter" & i & " " & Guid.NewGuid().ToString("N")}
            Assert.True(Database.SaveEntity(template))
            names.Add(template.Name)
        Next
        Dim list As uiListBase = Part(New frmMailCampaignList, "uiList")
        list.NewEntity()
        Dim window As dlgMailCampaign = Application.OpenForms.OfType(Of dlgMailCampaign)().Single()
        Dim campaign As MailcampaignEntity = Part(window, "Campaign")
        Answer.Fill(Of dlgTemplateSelection)(Sub(d)
                                                 Dim rows As IEnumerable = CType(Part(Part(d, "GridControl1"), "DataSource"), IEnumerable)
                                                 SelectRows(Part(d, "GridControl1"), rows.Cast(Of TemplateEntity)().Where(Function(t) names.Contains(t.Name)).Cast(Of Object)().ToList())
                                                 Click(d, "itmSelect")
                                             End Sub)
        Click(window, "itmLetterAdd")
        ' Snapshot of the letter objects before the removal, so the remaining letter can be
        ' compared by reference afterwards.
        Dim letters As List(Of Object) = campaign.Mailcampaignletter.Cast(Of Object)().ToList()
        Assert.Equal(3, letters.Count)
        ' The grid sits inside the campaign letter list control; only the first two letters are
        ' selected.
        SelectRows(Part(Part(window, "UiCampaignLetterList1"), "GridControl1"), {letters(0), letters(1)})
        Click(window, "itmLetterRemove")
        ' Only the unselected third letter may remain.
        Assert.Equal({letters(2)}, campaign.Mailcampaignletter.Cast(Of Object)())
    End Sub

    <Fact>
    Public Sub LetterForTwoSellersIsPrintedMergedAndARemovedRecipientStaysRemoved()
        Dim letter As New LettertemplateEntity With {.Name = "Letter " & Guid.NewGuid().ToString("N")}
        Assert.True(Database.SaveEntity(letter))
        Dim body As New TXTextControl.TextControl
        ' CreateControl gives the text control a window handle before its text is set and saved.
        body.CreateControl()
        body.Text = "Dear neighbour"
        ' The body is stored in the file whose path is Database.DirectoryPath joined directly to
        ' the template id.
        body.Save(Database.DirectoryPath & letter.Templateid, TXTextControl.StreamType.InternalUnicodeFormat)
        Dim a As SellerEntity = NewSeller("Eve", "Letter"), b As SellerEntity = NewSeller("Fay", "Letter")
        ' Midnight two days from today, compared exactly with Sheduledate.
        Dim due As Date = Date.Today.AddDays(2)

        ' Schedule > Letter on the two sellers, with the template and date picked.
        Answer.Fill(Of dlgLetterSelection)(Sub(d)
                                               Dim rows As IEnumerable = CType(Part(Part(d, "GridControl1"), "DataSource"), IEnumerable)
                                               SelectRows(Part(d, "GridControl1"), rows.Cast(Of TemplateEntity)().Where(Function(t) t.Templateid = letter.Templateid).Cast(Of Object)().ToList())
                                               ' StartDate is set through the dialog's property
                                               ' rather than its editor.
                                               d.StartDate = due
                                               Click(d, "itmSelect")
                                           End Sub)
        Dim picked As New EntityCollection(New FactoryClasses.SellerEntityFactory)
        picked.Add(a) : picked.Add(b)
        Dim schedule As New ScheduleContactItem(picked)
        schedule.SetLetterSchedule()
        Assert.Contains("Letters", Answer.Captions)

        ' The letter shows on its date; Print Letter previews one merged page per recipient, each with text.
        Dim window As New frmMailingSchedule
        Dim calendar As uiMailShedule = Part(window, "UiMailShedule1")
        ' Exactly one letter in the calendar uses this template.
        Dim scheduled As LetterscheduleEntity = calendar.LetterSchedule.Single(Function(l) l.Lettertemplate = letter.Templateid)
        Assert.Equal(due, scheduled.Sheduledate)
        SelectAppointment(calendar, scheduled)
        Dim recipients As uiContactList = Part(window, "UiContactList1")
        ' Both picked sellers are recipients of the letter.
        Assert.Equal(2, recipients.Entities.Count)
        Dim pages As Integer, blank As Integer
        ' The preview is a plain Form, matched because Fill(Of Form) keys on the exact type. Its
        ' first child holds one PictureBox per page; For Each throws InvalidCastException if any
        ' child is something else.
        Answer.Fill(Of Form)(Sub(d)
                                 pages = d.Controls(0).Controls.Count
                                 For Each page As PictureBox In d.Controls(0).Controls
                                     Dim image As System.Drawing.Bitmap = page.Image
                                     ' A page counts as blank unless some pixel in rows 100 to 129
                                     ' and columns 100 to 749 has a red value below 128;
                                     ' Range(100, 30) and Range(100, 650) give those bounds. Each
                                     ' page image must therefore be at least 750 by 130 pixels, or
                                     ' GetPixel throws.
                                     If Not Enumerable.Range(100, 30).Any(Function(y) Enumerable.Range(100, 650).Any(Function(x) image.GetPixel(x, y).R < 128)) Then blank += 1
                                 Next
                                 ' Closing the preview ends its modal loop, so the Print Letter
                                 ' click returns.
                                 d.Close()
                             End Sub)
        Click(window, "itmPrintLetter")
        Assert.Equal(2, pages)
        Assert.Equal(0, blank)

        ' Remove one recipient, then Save: the removal and the print date are kept.
        SelectRows(Part(recipients, "GridControl1"), {recipients.Entities.Cast(Of ContactEntity)().Single(Function(c) c.Contactid = a.Contactid)})
        Click(window, "itmContactRemoveLetter")
        ' The removal runs on the background worker, which must finish before Save.
        Do While CType(Part(window, "UpdateUOW"), System.ComponentModel.BackgroundWorker).IsBusy : Application.DoEvents() : Loop
        Click(window, "itmSave")
        Assert.DoesNotContain("Error Saving Changes", Answer.Captions)
        Dim reread As New LetterscheduleEntity(scheduled.Letterscheduleid)
        LetterBuilder.GetLetterRecipients(reread)
        ' Only seller b is still a recipient in the file.
        Assert.Equal({b.Contactid}, reread.Letterrecipient.Select(Function(r) r.Contact))
        ' The earlier Print Letter must have stored a print date.
        Assert.NotEqual(Date.MinValue, reread.Printdate)

        ' With the other recipient removed too, the letter selected in a new window has none:
        ' Print Envelope and Print Letter do nothing, as Print Envelope does before a letter is
        ' selected.
        SelectRows(Part(recipients, "GridControl1"), {recipients.Entities.Cast(Of ContactEntity)().Single(Function(c) c.Contactid = b.Contactid)})
        Click(window, "itmContactRemoveLetter")
        Do While CType(Part(window, "UpdateUOW"), System.ComponentModel.BackgroundWorker).IsBusy : Application.DoEvents() : Loop
        ' Print Envelope is clicked once before any letter is selected. It is clicked again, with
        ' Print Letter, after the letter with no recipients is selected; the test only requires
        ' that these clicks raise no exception.
        Dim again As New frmMailingSchedule
        Click(again, "itmPrintEnvelope")
        Dim calendar2 As uiMailShedule = Part(again, "UiMailShedule1")
        SelectAppointment(calendar2, calendar2.LetterSchedule.Single(Function(l) l.Letterscheduleid = scheduled.Letterscheduleid))
        Click(again, "itmPrintEnvelope")
        Click(again, "itmPrintLetter")
        ' Delete Letter then empties the list without error.
        Click(again, "itmDeleteLetter")
        Do While CType(Part(again, "UpdateUOW"), System.ComponentModel.BackgroundWorker).IsBusy : Application.DoEvents() : Loop
        Assert.DoesNotContain("Delete Error", Answer.Captions)
    End Sub


    <Fact>
    Public Sub LetterRemovedAndBroughtBackByRefreshIsKeptOnSave()
        ' Six hex characters of a GUID keep the campaign name distinct between runs.
        Dim campaign As New MailcampaignEntity With {.Name = "Refresh " & Guid.NewGuid().ToString("N").Substring(0, 6)}
        For Each days As Integer In {0, 14}
            Dim template As New LettertemplateEntity With {.Name = "Day " & days & " " & Guid.NewGuid().ToString("N")}
            Assert.True(Database.SaveEntity(template))
            ' One letter per template, with its own day: 0 for the first and 14 for the second.
            campaign.Mailcampaignletter.Add(New MailcampaignletterEntity With {.Lettertemplate = template.Templateid, .Maildays = days})
        Next
        Assert.True(Database.SaveEntity(campaign))

        ' Letter Remove on one letter, then Refresh shows both again, then Save.
        Dim window As New dlgMailCampaign(campaign)
        ' Shown without blocking, so its bar items can be clicked directly.
        window.Show()
        Dim letters As uiCampaignLetterList = Part(window, "UiCampaignLetterList1")
        ' Selects the first letter row by the list's own object.
        SelectRows(Part(letters, "GridControl1"), {letters.CampaignLetters(0)})
        Click(window, "itmLetterRemove")
        Assert.Equal(1, letters.CampaignLetters.Count)
        ' Refresh brings the removed letter back. Save must then keep both letters, so the reread
        ' campaign still has days 0 and 14.
        Click(window, "itmRefresh")
        Click(window, "itmSave")
        Dim reread As New MailcampaignEntity(campaign.Mailcampaignid)
        LetterBuilder.GetMailCampaign(reread)
        Assert.Equal({0, 14}, reread.Mailcampaignletter.Select(Function(l) l.Maildays).OrderBy(Function(x) x))
    End Sub

    ''' <summary>Answers the next reminder dialog with the subject and OK.</summary>
    Private Sub AnswerReminder(ByVal subject As String)
        ' Only the subject is filled; the start date keeps the dialog's default value.
        Answer.Fill(Of dlgReminder)(Sub(d)
                                       CType(Part(d, "txtSubject"), Control).Text = subject
                                       CType(Part(d, "btnOK"), Button).PerformClick()
                                   End Sub)
    End Sub

    ''' <summary>Runs the search window's Search with the dialog of type T filled in, and returns what it lists.</summary>
    Private Function Search(Of T As Form)(ByVal window As frmSearchList, ByVal fill As Action(Of T)) As List(Of IEntity2)
        ' The filler fills the dialog and then clicks btnOK. PerformClick is found by reflection
        ' on the runtime type, because the button is a Windows Forms Button in some dialogs and a
        ' DevExpress SimpleButton in others, and both expose a public PerformClick.
        Answer.Fill(Of T)(Sub(d)
                              fill(d)
                              CType(Part(d, "btnOK"), Control).GetType().GetMethod("PerformClick").Invoke(Part(d, "btnOK"), Nothing)
                          End Sub)
        Click(window, "itmSearch")
        ' Returns a snapshot of the entities the list holds once the search finishes.
        Return CType(Part(window, "uiList"), uiListBase).Entities.Cast(Of IEntity2)().ToList()
    End Function

    Private Shared Function Lead(ByVal price As Decimal, ByVal kind As PropertyModuleTypes.Modules) As PropertyleadEntity
        ' The address is built from the price; for example, 120000 gives "120000 Main St". The
        ' module name comes from the kind.
        Dim p As New PropertyleadEntity With {.Address = price & " Main St", .Salesprice = price, .Module = PropertyModuleTypes.GetModuleName(kind)}
        Assert.True(Database.SaveEntity(p))
        Return p
    End Function

    <Fact>
    Public Sub SellerSearchByNameAndOwnedPropertyPriceListsTheTwoMatches()
        ' A unique last name, so the name criterion sees only this test's sellers.
        Dim last As String = "Own" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim expected As New List(Of String)
        For Each price As Decimal In {50000D, 120000D, 180000D, 400000D}
            Dim s As SellerEntity = NewSeller("S" & price, last)
            ' Each seller owns one property lead priced at the loop's price.
            Assert.True(Database.SaveEntity(New PropertyownerEntity With {.Seller = s.Contactid, .Propertyid = Lead(price, PropertyModuleTypes.Modules.Property).Propertyleadid}))
            ' Only prices strictly between 100000 and 200000 are expected, which is 120000 and
            ' 180000; 50000 and 400000 fall outside.
            If price > 100000D AndAlso price < 200000D Then expected.Add(s.Contactid)
        Next
        ' This seller has the same last name but owns no property, so the price criterion must
        ' leave it out.
        NewSeller("Nohouse", last)
        Dim window As New frmSellerSearch
        Dim found As List(Of IEntity2) = Search(Of dlgSellerPropertySearch)(window, Sub(d)
                                                                                                      d.LastName = last
                                                                                                      d.FromFMV = 100000D
                                                                                                      d.ToFMV = 200000D
                                                                                                  End Sub)
        Assert.Equal(expected.OrderBy(Function(x) x), found.Cast(Of SellerEntity)().Select(Function(s) s.Contactid).OrderBy(Function(x) x))

        ' Schedule > Reminder, Chart and Open act on the selected row only.
        SelectRows(Part(Part(window, "uiList"), "GridControl1"), {found(0)})
        AnswerReminder("Searched")
        Click(window, "itmScheduleReminder")
        Assert.Single(ReminderBuilder.GetContactReminders(found(0)))
        Assert.Empty(ReminderBuilder.GetContactReminders(found(1)))
        ' Chart must show the chart selection dialog, which the Answerer answers Yes.
        Click(window, "itmChart")
        Assert.Contains(GetType(dlgChartSelection), Answer.Shown)
        Click(window, "itmOpen")
        ' Open must open exactly one seller window.
        Assert.Single(Application.OpenForms.OfType(Of frmSeller)())
    End Sub

    <Fact>
    Public Sub BuyerSearchByPriceRangeListsTheTwoMatches()
        Dim expected As New List(Of String)
        ' Five buyers at these prices. Only 20002 and 30003 lie strictly between 20000 and 40000,
        ' so those two are expected.
        For Each price As Decimal In {10001D, 20002D, 30003D, 40004D, 50005D}
            Dim buyer As New BuyerEntity With {.Firstname = "B" & price, .Pricerange = price, .Discriminator = 0}
            Assert.True(Database.SaveEntity(buyer))
            If price > 20000D AndAlso price < 40000D Then expected.Add(buyer.Contactid)
        Next
        Dim found As List(Of IEntity2) = Search(Of dlgBuyerSearch)(New frmBuyerSearch, Sub(d)
                                                                                           d.FromPriceRange = 20000D
                                                                                           d.ToPriceRange = 40000D
                                                                                       End Sub)
        Assert.Equal(expected.OrderBy(Function(x) x), found.Cast(Of BuyerEntity)().Select(Function(s) s.Contactid).OrderBy(Function(x) x))
    End Sub

    <Fact>
    Public Sub LandlordSearchByFundingTypeAloneListsTheMatch()
        ' A unique funding type, so only this landlord can match it; the other landlord has
        ' "Cash".
        Dim funding As String = "Fund" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim landlord As New BuyerEntity With {.Firstname = "Landlord", .Fundingtype = funding, .Discriminator = 2}
        Assert.True(Database.SaveEntity(landlord))
        Assert.True(Database.SaveEntity(New BuyerEntity With {.Firstname = "Other", .Fundingtype = "Cash", .Discriminator = 2}))
        ' The amount fields are left empty.
        Dim window As New frmLandlordList
        Answer.Fill(Of dlgLandlordBuyerSearch)(Sub(d)
                                                   d.FundingType = funding
                                                   CType(Part(d, "btnOK"), DevExpress.XtraEditors.SimpleButton).PerformClick()
                                               End Sub)
        ' Search is called on the window directly instead of through a bar item.
        window.Search()
        Assert.Equal({landlord.Contactid}, CType(Part(window, "uiList"), uiListBase).Entities.Cast(Of BuyerEntity)().Select(Function(b) b.Contactid))
    End Sub

    <Fact>
    Public Sub WorkEquitySearchByWorkTypeAloneListsTheBuyerOfThatWorkType()
        ' A unique work type. The second buyer carries that same text as its funding type, so a
        ' search that matched on funding would list it as well.
        Dim work As String = "Work" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim buyer As New BuyerEntity With {.Firstname = "Worker", .Worktype = work, .Fundingtype = "Cash", .Discriminator = BuyerBuilder.BuyerTypes.WorkEquity}
        Assert.True(Database.SaveEntity(buyer))
        ' The text in another buyer's funding type must not match.
        Assert.True(Database.SaveEntity(New BuyerEntity With {.Firstname = "Funder", .Worktype = "Painting", .Fundingtype = work, .Discriminator = BuyerBuilder.BuyerTypes.WorkEquity}))
        Dim window As New frmWorkEquityBuyersList
        Answer.Fill(Of dlgWorkEquityBuyerSearch)(Sub(d)
                                                     d.WorkType = work
                                                     CType(Part(d, "btnOK"), DevExpress.XtraEditors.SimpleButton).PerformClick()
                                                 End Sub)
        window.Search()
        Assert.Equal({buyer.Contactid}, CType(Part(window, "uiList"), uiListBase).Entities.Cast(Of BuyerEntity)().Select(Function(b) b.Contactid))
    End Sub

    <Fact>
    Public Sub LenderSearchByLoanAmountAndPaymentTypeListsTheTwoMatches()
        Dim expected As New List(Of String)
        ' Each pair is a minimum and a maximum loan amount. Lenders with minimum 1 are "Interest
        ' Only", and the rest are "Amoritized".
        For Each range As Decimal() In {({1D, 10D}), ({5D, 777777D}), ({777777D, 900000D}), ({800000D, 900000D}), ({1D, 900000D})}
            Dim lender As New LenderEntity With {.Firstname = "L" & range(0), .Minloanamount = range(0), .Maxloanamount = range(1), .Discriminator = 0}
            lender.Paymenttype = If(range(0) = 1D, "Interest Only", "Amoritized")
            Assert.True(Database.SaveEntity(lender))
            ' For 777777: {5, 777777} and {777777, 900000} match, because both bounds are
            ' inclusive. {1, 10} and {800000, 900000} miss the amount, and {1, 900000} covers it
            ' but has the other payment type.
            If range(0) <= 777777D AndAlso range(1) >= 777777D AndAlso range(0) <> 1D Then expected.Add(lender.Contactid)
        Next
        Dim found As List(Of IEntity2) = Search(Of dlgLenderSearch)(New frmLenderSearch, Sub(d)
                                                                                             d.LoanAmount = 777777D
                                                                                             d.PaymentType = "Amoritized"
                                                                                         End Sub)
        Assert.Equal(expected.OrderBy(Function(x) x), found.Cast(Of LenderEntity)().Select(Function(s) s.Contactid).OrderBy(Function(x) x))
    End Sub

    <Fact>
    Public Sub LenderSearchByPaymentTypeAloneListsTheLendersOfThatType()
        Dim lender As New LenderEntity With {.Firstname = "LP", .Paymenttype = "Amoritized", .Discriminator = 0}
        Assert.True(Database.SaveEntity(lender))
        Dim found As List(Of IEntity2) = Search(Of dlgLenderSearch)(New frmLenderSearch, Sub(d) d.PaymentType = "Amoritized")
        Assert.Contains(lender.Contactid, found.Cast(Of LenderEntity)().Select(Function(s) s.Contactid))
        ' Every listed lender must have the chosen payment type, besides this one being listed.
        Assert.All(found.Cast(Of LenderEntity)(), Sub(s) Assert.Equal("Amoritized", s.Paymenttype))
    End Sub

    <Fact>
    Public Sub LenderSearchByBorrowerFicoListsTheLendersWhoseMinimumItMeets()
        ' A unique lending area, so only the two lenders below can match.
        Dim area As String = "Fico" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim lender As New LenderEntity With {.Firstname = "LF", .Lendingarea = area, .Minficoscore = 600D, .Discriminator = 0}
        Assert.True(Database.SaveEntity(lender))
        Assert.True(Database.SaveEntity(New LenderEntity With {.Firstname = "LG", .Lendingarea = area, .Minficoscore = 700D, .Discriminator = 0}))
        Dim found As List(Of IEntity2) = Search(Of dlgLenderSearch)(New frmLenderSearch, Sub(d)
                                                                                             d.LendingArea = area
                                                                                             ' A borrower score of 650 meets the 600 minimum but
                                                                                             ' not the 700 one, so only the first lender is
                                                                                             ' expected.
                                                                                             d.MinimumFICO = 650
                                                                                             d.PaymentType = "<Null>"
                                                                                         End Sub)
        Assert.Equal({lender.Contactid}, found.Cast(Of LenderEntity)().Select(Function(s) s.Contactid))
    End Sub

    <Fact>
    Public Sub LenderSearchByAreaAloneLeavesTheLoanAmountEmptyAndItsMenusOpenTheirLists()
        Dim area As String = "Area" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim lender As New LenderEntity With {.Firstname = "LA", .Lendingarea = area, .Discriminator = 0}
        Assert.True(Database.SaveEntity(lender))
        Assert.True(Database.SaveEntity(New LenderEntity With {.Firstname = "LB", .Lendingarea = "Elsewhere", .Discriminator = 0}))
        Dim window As New frmLenderSearch
        ' Only the area and the payment entry are filled; the loan amount field stays empty.
        Dim found As List(Of IEntity2) = Search(Of dlgLenderSearch)(window, Sub(d)
                                                                                d.LendingArea = area
                                                                                d.PaymentType = "<Null>"
                                                                            End Sub)
        Assert.Equal({lender.Contactid}, found.Cast(Of LenderEntity)().Select(Function(s) s.Contactid))
        ' The application menu's Print and Schedule items drop down their item lists.
        Assert.Same(Part(window, "pmPrint"), CType(Part(window, "itmPrint"), DevExpress.XtraBars.BarButtonItem).DropDownControl)
        Assert.Same(Part(window, "pmSchedule"), CType(Part(window, "itmScheduleTasks"), DevExpress.XtraBars.BarButtonItem).DropDownControl)
    End Sub

    <Fact>
    Public Sub PropertySearchListsTheTwoMatchesOfTheTickedKinds()
        ' The Property lead at 611111 and the Rehab lead at 622222 are expected.
        Dim expected As New List(Of String) From {Lead(611111D, PropertyModuleTypes.Modules.Property).Propertyleadid, Lead(622222D, PropertyModuleTypes.Modules.Rehab).Propertyleadid}
        ' Priced in range, but of the MLS kind, which is unticked below.
        Lead(633333D, PropertyModuleTypes.Modules.MLS)
        ' Right kinds, but the prices 10 and 999999 fall outside 600000 to 700000.
        Lead(10D, PropertyModuleTypes.Modules.Property)
        Lead(999999D, PropertyModuleTypes.Modules.Rehab)
        Dim found As List(Of IEntity2) = Search(Of dlgPropertySearch)(New frmPropertySearch, Sub(d)
                                                                                                 CType(Part(d, "chkMLS"), DevExpress.XtraEditors.CheckEdit).Checked = False
                                                                                                 d.FromFMV = 600000D
                                                                                                 d.ToFMV = 700000D
                                                                                             End Sub)
        Assert.Equal(expected.OrderBy(Function(x) x), found.Cast(Of PropertyleadEntity)().Select(Function(s) s.Propertyleadid).OrderBy(Function(x) x))
    End Sub


    <Fact>
    Public Sub ReminderOnTwoPropertiesAndRemoveOnBothDeletesOnlyTheLinks()
        ' Two property leads share the reminder "Inspect".
        Dim one As PropertyleadEntity = Lead(1D, PropertyModuleTypes.Modules.Property), two As PropertyleadEntity = Lead(2D, PropertyModuleTypes.Modules.Property)
        Dim picked As New EntityCollection(New FactoryClasses.PropertyleadEntityFactory)
        picked.Add(one) : picked.Add(two)
        AnswerReminder("Inspect")
        Dim schedule As New SchedulePropertyItem(picked)
        schedule.SetReminders()
        Dim seller As New EntityCollection(New FactoryClasses.SellerEntityFactory)
        seller.Add(NewSeller("Sue", "Before"))
        AnswerReminder("Call")
        ' A seller reminder "Call" is created on a separate collection; Call New invokes
        ' SetReminders on the new object.
        Call New ScheduleContactItem(seller).SetReminders()

        ' Selecting the reminder lists both properties and no contacts of the one selected
        ' before; Remove on both deletes only the links, the second while the background save of
        ' the first may still run.
        Dim window As New frmSchedule
        Dim calendar As uiSchedule = Part(window, "UiReminder1")
        ' Selecting "Call" first fills the contact list, so the next selection must clear it.
        SelectAppointment(calendar, calendar.ReminderList.Single(Function(r) r.Subject = "Call"))
        Dim reminder As ReminderEntity = calendar.ReminderList.Single(Function(r) r.Subject = "Inspect")
        SelectAppointment(calendar, reminder)
        ' After "Inspect" is selected, the contact grid must have no data source at all.
        Assert.Null(CType(Part(Part(window, "UiContactList1"), "GridControl1"), DevExpress.XtraGrid.GridControl).DataSource)
        Dim properties As uiListBase = Part(window, "UiPropertyList1")
        Assert.Equal(2, properties.Entities.Count)
        ' Both property rows are selected by the list's own objects.
        SelectRows(Part(properties, "GridControl1"), properties.Entities.Cast(Of Object)().ToList())
        Click(window, "itmPropertyRemove")
        Do While CType(Part(window, "UpdateUOW"), System.ComponentModel.BackgroundWorker).IsBusy : Application.DoEvents() : Loop
        Assert.DoesNotContain("Deletion Error", Answer.Captions)
        ' The reminder must keep no property links, while the property itself must still be
        ' readable with its address.
        Assert.Empty(ReminderBuilder.GetReminderProperties(reminder))
        Dim kept As New PropertyleadEntity(one.Propertyleadid)
        Database.GetEntity(kept)
        Assert.Equal(one.Address, kept.Address)
    End Sub


    <Fact>
    Public Sub ReminderAddedOnASellersPageIsSavedWithTheSellerAndPreviewed()
        Dim seller As SellerEntity = NewSeller("Gus", "Page")
        ' The seller's detail window, as the factory returns it.
        Dim form As Form = ContactFactory.GetDetailForm(seller)
        AnswerReminder("Page reminder")
        Click(form, "itmReminderNew")
        ' Switches the reminder calendar to the month view before the preview is opened.
        Click(form, "itmReminderMonth")
        Click(form, "itmReminderPrintPreview")
        Click(form, "itmSave")
        Assert.Equal("Page reminder", ReminderBuilder.GetContactReminders(seller).Single().Subject)
        Assert.Contains(ReminderBuilder.GetAllReminder(CurrentUser.GetCurrentUser.User), Function(r) r.Subject = "Page reminder")
        ' Some handled modal's type name must contain "Preview"; on failure, the message lists
        ' every type that was shown.
        Assert.True(Answer.Shown.Any(Function(t) t.Name.Contains("Preview")), String.Join(",", Answer.Shown.Select(Function(t) t.Name)))
    End Sub

    <Fact>
    Public Sub ReminderEditedOnARetailBuyersPageIsSavedWithTheBuyer()
        Dim buyer As New BuyerEntity With {.Firstname = "Rita", .Lastname = "Page", .Discriminator = 0}
        Assert.True(Database.SaveEntity(buyer))
        ' The buyer's detail window, as the factory returns it for this buyer.
        Dim form As Form = ContactFactory.GetDetailForm(buyer)
        AnswerReminder("Viewing")
        Click(form, "itmReminderNew")
        Click(form, "itmSave")
        ' A new detail window reads the saved reminder back, and its calendar must hold exactly
        ' one.
        Dim again As Form = ContactFactory.GetDetailForm(buyer)
        Dim calendar As uiSchedule = Part(again, "UiReminder1")
        SelectAppointment(calendar, calendar.ReminderList.Single())
        AnswerReminder("Viewing moved")
        Click(again, "itmReminderOpen")
        Click(again, "itmSave")
        ' Still one reminder, now with the edited subject, so the edit replaced it rather than
        ' adding a second.
        Assert.Equal("Viewing moved", ReminderBuilder.GetContactReminders(buyer).Single().Subject)
    End Sub

End Class
