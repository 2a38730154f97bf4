' Edits one team member record: a detail control shows its contact fields, and sub-controls list
' its calls, files, notes and reminders. The sub-controls work directly on the team's related
' collections. Each related collection has a tracker that collects the entities removed from it.
' Save queues the dirty entities for saving and the tracked removals for deleting in one unit of
' work, copies the detail fields back, commits, then calls Clear. Optional host delegates can take
' over the save, delete, close and new actions; when a delegate is absent the form handles the
' action itself.
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports DevExpress.XtraEditors
Public Class frmTeam
    Inherits frmDetail

#Region "Members"
    ''' <summary>
    ''' The entity being edited. Only the constructors assign it, and every handler below reads or
    ''' changes this same instance.
    ''' </summary>
    Dim Team As TeamEntity
    ''' <summary>
    ''' These trackers are attached to the team's related collections in SetTrackers. They fill as
    ''' the user removes entities, Save queues their contents for delete, and Clear empties them.
    ''' </summary>
    Dim ReminderTracker As EntityCollection(Of ReminderEntity) = New EntityCollection(Of ReminderEntity)()
    Dim ReminderContactTracker As EntityCollection(Of ContactreminderEntity) = New EntityCollection(Of ContactreminderEntity)()
    Dim ContactLocationTracker As EntityCollection(Of ContactlocationsEntity) = New EntityCollection(Of ContactlocationsEntity)()
    Dim NoteTracker As EntityCollection(Of NoteEntity) = New EntityCollection(Of NoteEntity)()
    Dim FileTracker As EntityCollection(Of FileEntity) = New EntityCollection(Of FileEntity)()
    Dim CallTracker As EntityCollection(Of CalllogEntity) = New EntityCollection(Of CalllogEntity)()

    ''' <summary>
    ''' Collects the pending saves and deletes for a single commit. Clear replaces it after each
    ''' commit or refresh so work that has already run is not queued again.
    ''' </summary>
    Dim uow As UnitOfWork2 = New UnitOfWork2()
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Used for a blank team. SetFields is not called here, so the detail fields and sub-controls
    ''' are not loaded from the entity by this constructor.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Team = New TeamEntity
        SetLayout()
        SetTrackers()
    End Sub

    ''' <summary>
    ''' SetTrackers runs after SetFields, so the trackers attach to the related collections only
    ''' after the load step has run for a saved team.
    ''' </summary>
    Public Sub New(ByVal value As TeamEntity)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Team = value
        SetLayout()
        SetFields()
        SetTrackers()
    End Sub
#End Region

    ''' <summary>
    ''' With RemovedEntitiesTracker set, LLBLGen moves each entity removed from one of these
    ''' collections into the matching tracker. That is how Save learns what to delete.
    ''' </summary>
    Private Sub SetTrackers()
        Me.Team.Contactlocations.RemovedEntitiesTracker = ContactLocationTracker
        Me.Team.File.RemovedEntitiesTracker = Me.FileTracker
        Me.Team.Note.RemovedEntitiesTracker = Me.NoteTracker
        Me.Team.Calllog.RemovedEntitiesTracker = Me.CallTracker
        Me.Team.ReminderCollectionViaContactreminder.RemovedEntitiesTracker = Me.ReminderTracker
        Me.Team.Contactreminder.RemovedEntitiesTracker = Me.ReminderContactTracker
    End Sub

    Private Sub SetLayout()
        UiTeamDetail1.RestoreLayout()
    End Sub

    ''' <summary>
    ''' Trackers are emptied, not replaced, so their attachment to the team's collections made in
    ''' SetTrackers stays in place.
    ''' </summary>
    Private Sub Clear()
        uow = New UnitOfWork2()
        NoteTracker.Clear()
        CallTracker.Clear()
        FileTracker.Clear()
        ReminderTracker.Clear()
        ContactLocationTracker.Clear()
        ReminderContactTracker.Clear()
    End Sub
    ''' <summary>
    ''' Only a team that is already saved loads its member data; a new team shows the entity's
    ''' current values. The sub-controls get the team's live collections, so their edits go straight
    ''' into the collections that Save reads.
    ''' </summary>
    Protected Overrides Sub SetFields()
        If Not Team.IsNew Then
            Builder.TeamsBuilder.GetTeamMemberData(Team)
        End If

        With UiTeamDetail1
            .Company = Team.Companyname
            .FullName = Team.Name
            .FirstName = Team.Firstname
            .LastName = Team.Lastname
            .Address = Team.Address
            .City = Team.City
            .State = Team.State
            .Zip = Team.Zip
            .Phone = Team.Phone
            .Fax = Team.Fax
            .Mobile = Team.Mobile
            .WorkPhone = Team.Workphone
            .Email = Team.Email
            .Website = Team.Website
            .Profession = Team.Profession
            .Area = Builder.AreaBuilder.GetArea(Team)
        End With

        UiCalls1.Calls = Team.Calllog
        UiFiles1.DocumentList = Team.File
        UiNotes1.Notes = Team.Note
        UiReminder1.ReminderList = Team.ReminderCollectionViaContactreminder
    End Sub

    ''' <summary>
    ''' Order of work: dirty related entities are queued for save, tracked removals for delete, then
    ''' the detail fields are copied into Team, Team is queued if dirty, and the whole unit is
    ''' committed.
    ''' </summary>
    Public Sub Save()

        Try
            ' The DirtyEntities count only decides whether to scan the collection; each dirty
            ' entity is then queued with refetch set to True. The same pattern repeats for calls
            ' and files.
            If Team.Note.DirtyEntities.Count > 0 Then
                For Each note As NoteEntity In Team.Note
                    If note.IsDirty Then
                        uow.AddForSave(note, True)
                    End If
                Next
            End If
            If Team.Calllog.DirtyEntities.Count > 0 Then
                For Each [call] As CalllogEntity In Team.Calllog
                    If [call].IsDirty Then
                        uow.AddForSave([call], True)
                    End If
                Next
            End If
            If Team.File.DirtyEntities.Count > 0 Then
                For Each file As FileEntity In Team.File
                    If file.IsDirty Then
                        uow.AddForSave(file, True)
                    End If
                Next
            End If
            ' Only reminders that already exist are queued here. A new reminder is reached through
            ' its Contactreminder link, which is saved recursively below.
            For Each r As ReminderEntity In Team.ReminderCollectionViaContactreminder.DirtyEntities
                If Not r.IsNew Then uow.AddForSave(r, True)
            Next
            If Team.Contactreminder.DirtyEntities.Count > 0 Then
                For Each contactreminder As ContactreminderEntity In Team.Contactreminder
                    If contactreminder.IsDirty Then
                        ' Queued with no filter, refetch and recursion. The recursion saves the
                        ' linked reminder that UiReminder1_NewReminder_Click sets on a new link.
                        uow.AddForSave(contactreminder, Nothing, True, True)
                    End If
                Next
            End If
            If Team.Contactlocations.DirtyEntities.Count > 0 Then
                For Each contactlocation As ContactlocationsEntity In Team.Contactlocations
                    If contactlocation.IsDirty Then
                        ' Recursion here also saves the area link added in
                        ' UiTeamDetail1_AreaAdded_Click.
                        uow.AddForSave(contactlocation, Nothing, True, True)
                    End If
                Next
            End If

            ' Deletes go into the same unit as the saves, and only non-empty trackers are added.
            If ReminderTracker.Count > 0 Then uow.AddCollectionForDelete(ReminderTracker)
            If NoteTracker.Count > 0 Then uow.AddCollectionForDelete(NoteTracker)
            If CallTracker.Count > 0 Then uow.AddCollectionForDelete(CallTracker)
            If FileTracker.Count > 0 Then uow.AddCollectionForDelete(FileTracker)
            If ContactLocationTracker.Count > 0 Then uow.AddCollectionForDelete(ContactLocationTracker)
            If ReminderContactTracker.Count > 0 Then uow.AddCollectionForDelete(ReminderContactTracker)

            ' Copying the detail values back into Team must happen before the IsDirty check, so
            ' that edits made only in the detail control still get the team saved.
            With UiTeamDetail1
                Team.Companyname = .Company
                Team.Name = .FullName
                Team.Firstname = .FirstName
                Team.Lastname = .LastName
                Team.Address = .Address
                Team.City = .City
                Team.State = .State
                Team.Zip = .Zip
                Team.Phone = .Phone
                Team.Fax = .Fax
                Team.Mobile = .Mobile
                Team.Workphone = .WorkPhone
                Team.Email = .Email
                Team.Website = .Website
                Team.Profession = .Profession
            End With

            If Team.IsDirty Then
                uow.AddForSave(Team, Nothing, True, True)
            End If
            ' The host is notified before the commit. If SaveUnitOfWork throws, the host has
            ' already seen the team as saved.
            If SaveEntity_Click IsNot Nothing Then
                SaveEntity_Click.Invoke(Team)
            End If

            ' Clear runs only after a successful commit. On failure the unit and the trackers keep
            ' their queued work for the next attempt.
            Database.SaveUnitOfWork(uow)
            Clear()
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Seller Was Not Saved")
        End Try
    End Sub

#Region "Form Methods"
    ''' <summary>
    ''' Saves the layout that SetLayout restores when the form is built.
    ''' </summary>
    Private Sub frmTeam_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UiTeamDetail1.SaveLayout()
    End Sub

    Private Sub frmTeam_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        SelectionPage(Title)
    End Sub

    ''' <summary>
    ''' Chooses the panel by the ribbon's selected page text, not by the Title argument. The text
    ''' must match exactly, and any other page leaves the front panel unchanged.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)
        Select Case RibbonControl.SelectedPage.Text
            Case "Home"
                UiTeamDetail1.BringToFront()
            Case "Calls"
                UiCalls1.BringToFront()
            Case "Attached Files"
                UiFiles1.BringToFront()
            Case "Notes"
                UiNotes1.BringToFront()
            Case "Reminders"
                UiReminder1.BringToFront()
        End Select
    End Sub

#End Region

#Region "Calls Tools"
    Private Sub itmCallDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCallDelete.ItemClick
        UiCalls1.Delete()
    End Sub

    Private Sub itmCallNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCallNew.ItemClick
        UiCalls1.NewCall()
    End Sub

    Private Sub itmCallOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCallOpen.ItemClick
        UiCalls1.OpenCall()
    End Sub
#End Region

#Region "Form Tools"
    Private Sub itmClose_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        FormClose()
    End Sub

    ''' <summary>
    ''' A host's close delegate, when set, replaces closing the form directly.
    ''' </summary>
    Private Sub FormClose()
        If Close_Click IsNot Nothing Then
            Close_Click.Invoke(Me)
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The host is notified before the database delete. If the delete throws, the error is shown
    ''' and the form stays open.
    ''' </summary>
    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Team?", "Delete Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Try
                If DeleteEntity_Click IsNot Nothing Then
                    DeleteEntity_Click.Invoke(Team)
                End If
                Database.DeleteEntity(Team)
                FormClose()
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString(), "Deletion Error.")
            End Try
        End If
    End Sub
#End Region

#Region "File Tools"
    Private Sub itmFileDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileDelete.ItemClick
        UiFiles1.DeleteSelected()
    End Sub

    Private Sub itmFileNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileNew.ItemClick
        UiFiles1.NewFile()
    End Sub

    Private Sub itmFileOpenContent_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileOpenContent.ItemClick
        UiFiles1.OpenFile()
    End Sub

    Private Sub itmFileSaveAs_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileSaveAs.ItemClick
        UiFiles1.SaveAs()
    End Sub
#End Region

#Region "New Form"
    ''' <summary>
    ''' Without a host delegate, the new team opens in its own container form, and the form's close
    ''' is routed to that container.
    ''' </summary>
    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        If NewEntity_Click IsNot Nothing Then
            NewEntity_Click.Invoke(Me)
        Else
            Dim NewForm As New frmTeam(New TeamEntity)
            Dim Container As New frmContainer(NewForm)
            NewForm.CloseClick = AddressOf Container.CloseForm
            Container.Text = "Team Member"
            NewForm.Show()
        End If
    End Sub

#End Region

#Region "Notes Tool"
    Private Sub itmNoteDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteDelete.ItemClick
        UiNotes1.Delete()
    End Sub

    Private Sub itmNoteNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteNew.ItemClick
        UiNotes1.NewNote()
    End Sub

    Private Sub itmNoteOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteOpen.ItemClick
        UiNotes1.OpenNote()
    End Sub

    Private Sub itmNotePrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNotePrint.ItemClick
        UiNotes1.PrintNote()
    End Sub

    Private Sub itmNotePrintPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNotePrintPreview.ItemClick
        UiNotes1.PrintPreviewNote()
    End Sub
#End Region

#Region "Save Refresh Tools"
    ''' <summary>
    ''' Discards the queued unit and empties the trackers before reloading. Removals made before a
    ''' refresh are then not deleted by the next Save.
    ''' </summary>
    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        Clear()
        SetFields()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Save()
    End Sub
#End Region

#Region "Info Tools"
    Private Sub itmLocationAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLocationAdd.ItemClick
        UiTeamDetail1.AddArea()
    End Sub

    Private Sub itmLocationRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLocationRemove.ItemClick
        UiTeamDetail1.RemoveArea()
    End Sub
#End Region

#Region "Reminder Tools"
    Private Sub itmReminderDay_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderDay.ItemClick
        UiReminder1.ViewDay()
    End Sub

    Private Sub itmReminderDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderDelete.ItemClick
        UiReminder1.DeleteReminders()
    End Sub

    Private Sub itmReminderMonth_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderMonth.ItemClick
        UiReminder1.ViewMonth()
    End Sub

    Private Sub itmReminderNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderNew.ItemClick
        UiReminder1.NewReminder()
    End Sub

    Private Sub itmReminderOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderOpen.ItemClick
        UiReminder1.OpenReminder()
    End Sub

    Private Sub itmReminderPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderPrint.ItemClick
        UiReminder1.Print()
    End Sub

    Private Sub itmReminderPrintPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderPrintPreview.ItemClick
        UiReminder1.PrintPreview()
    End Sub

    Private Sub itmReminderTimeline_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderTimeline.ItemClick
        UiReminder1.ViewTimeline()
    End Sub

    Private Sub itmReminderWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderWeek.ItemClick
        UiReminder1.ViewWeek()
    End Sub

    Private Sub itmReminderWorkWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderWorkWeek.ItemClick
        UiReminder1.ViewWorkWeek()
    End Sub

    ''' <summary>
    ''' A new reminder is tied to the team through a new Contactreminder link. Save then inserts
    ''' both through that link's recursive save.
    ''' </summary>
    Private Sub UiReminder1_NewReminder_Click(ByVal Reminder As ReminderEntity) Handles UiReminder1.NewReminder_Click
        Dim ContactReminder As ContactreminderEntity = New ContactreminderEntity()
        ContactReminder.Reminder_ = Reminder
        Team.Contactreminder.Add(ContactReminder)
    End Sub
#End Region

#Region "Sub Forms"
    ''' <summary>
    ''' Call and note forms opened from here join this form's MDI parent and get a team-specific
    ''' caption.
    ''' </summary>
    Private Sub UiCalls1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiCalls1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Team Member Call"
    End Sub

    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Team Member Note"
    End Sub
#End Region

#Region "Area"
    ''' <summary>
    ''' One new link entity is added to both the area's and the team's collections so it refers to
    ''' both. It is stored only when Save runs.
    ''' </summary>
    Private Sub UiTeamDetail1_AreaAdded_Click(ByVal Area As AreaEntity) Handles UiTeamDetail1.AreaAdded_Click
        Dim contactlocaiton As New ContactlocationsEntity
        Area.Contactlocations.Add(contactlocaiton)
        Me.Team.Contactlocations.Add(contactlocaiton)
    End Sub

    ''' <summary>
    ''' The matching link is deleted from the database at once, outside the unit of work. Removing
    ''' it from Team.Contactlocations also puts it in ContactLocationTracker, so the next Save
    ''' queues it for delete again. The link is removed from the collection even when the database
    ''' delete fails.
    ''' </summary>
    Private Sub UiTeamDetail1_AreaRemoved_Click(ByVal Area As AreaEntity) Handles UiTeamDetail1.AreaRemoved_Click
        For Each contactlocation As ContactlocationsEntity In Team.Contactlocations
            ' Links are matched by area key, and only the first match is removed. Exit For is
            ' needed because the loop cannot go on after the collection has changed.
            If contactlocation.Area = Area.Areaid Then
                Try
                    Database.DeleteEntity(contactlocation)
                Catch ex As Exception
                    XtraMessageBox.Show(ex.ToString(), "Error Removing Area.")
                End Try
                Me.Team.Contactlocations.Remove(contactlocation)
                Exit For
            End If
        Next
    End Sub
#End Region

    ''' <summary>
    ''' The Home page is selected before customizing, since the detail control is the one being
    ''' customized.
    ''' </summary>
    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        Me.RibbonControl.SelectedPage = rpgHome
        UiTeamDetail1.Customize()
    End Sub
End Class
