' Edits one door-knocker contact in a ribbon form: its detail fields, calls, notes, files,
' reminders, work areas and scheduled property visits. On load, SetFields fills the child controls
' and binds each of them to the entity's related collections, so edits in those controls change
' the same collections that Save later reads. Entities removed from those collections fall into
' per-type tracker collections. Save turns dirty entities into save actions and tracked removals
' into delete actions in one unit of work, commits it, then resets the unit of work and trackers.
' Most ribbon buttons just pass the click on to the matching child control.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.DatabaseSpecific

Public Class frmDoorKnocker
    Inherits AlneLio.RealEstate.BelnoZo.frmDetail
#Region "Declarations"
    ''' <summary>
    ''' The entity this form edits; every child control is bound to one of its related collections.
    ''' </summary>
    Private Knocker As DoorknockerEntity
    ''' <summary>
    ''' Key used both to restore the property lead grid layout on open and to store it on close, so
    ''' the two must match.
    ''' </summary>
    Private Const PropertyListLayout As String = "KnockerPropertyLayout"
    ''' <summary>
    ''' Each tracker collects the entities removed from one related collection of Knocker, once
    ''' SetTrackers has linked it, so Save can queue them for deletion.
    ''' </summary>
    Private ContactLocationTracker As New EntityCollection(Of ContactlocationsEntity)
    Private ReminderTracker As New EntityCollection(Of ReminderEntity)
    Private NoteTracker As New EntityCollection(Of NoteEntity)
    Private FileTracker As New EntityCollection(Of FileEntity)
    Private CallTracker As New EntityCollection(Of CalllogEntity)
    Private ScheduleTracker As New EntityCollection(Of DoorknockerscheduleEntity)
    ''' <summary>
    ''' Gathers the saves and deletes of one Save call; Clear replaces it after a commit so work
    ''' already committed is not queued again.
    ''' </summary>
    Private uow As New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2
#End Region
#Region "New Item Creation"
    ''' <summary>
    ''' Used for a brand-new knocker: no data is loaded and no child control is bound, because
    ''' SetFields is not called.
    ''' </summary>
    Public Sub New()
        MyBase.new()
        InitializeComponent()
        Knocker = New DoorknockerEntity()
        SetLayout()
        SetTrackers()
    End Sub
    ''' <summary>
    ''' Used for an existing or caller-supplied knocker; SetTrackers runs after SetFields so the
    ''' trackers attach to the collections as they stand after loading.
    ''' </summary>
    Public Sub New(ByVal Value As DoorknockerEntity)
        MyBase.new()
        InitializeComponent()
        Knocker = Value
        SetLayout()
        SetFields()
        SetTrackers()
    End Sub
    ''' <summary>
    ''' Links each removable related collection to its tracker, so a removal made through any child
    ''' control is remembered until Save. Contactreminder has no tracker, so removed link rows are
    ''' not deleted by Save.
    ''' </summary>
    Private Sub SetTrackers()
        Knocker.Contactlocations.RemovedEntitiesTracker = Me.ContactLocationTracker
        Knocker.File.RemovedEntitiesTracker = Me.FileTracker
        Knocker.Note.RemovedEntitiesTracker = Me.NoteTracker
        Knocker.Calllog.RemovedEntitiesTracker = Me.CallTracker
        Knocker.ReminderCollectionViaContactreminder.RemovedEntitiesTracker = Me.ReminderTracker
        Knocker.Doorknockerschedule.RemovedEntitiesTracker = Me.ScheduleTracker
    End Sub
    ''' <summary>
    ''' Restores saved grid and detail layouts; the closing handler stores them again.
    ''' </summary>
    Private Sub SetLayout()
        Me.UiPropertyLeadList1.RestoreLayout(PropertyListLayout)
        Me.UiDoorKnockerDetail1.RestoreLayout()

    End Sub
    ''' <summary>
    ''' Resets the save batch after a successful commit or a refresh; without clearing the trackers,
    ''' entities already deleted would be queued for deletion again on the next Save.
    ''' </summary>
    Private Sub Clear()
        uow = New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2
        NoteTracker.Clear()
        CallTracker.Clear()
        FileTracker.Clear()
        ScheduleTracker.Clear()
        ReminderTracker.Clear()
        ContactLocationTracker.Clear()
    End Sub
    ''' <summary>
    ''' Copies the knocker's scalar fields into the detail control, then hands each related
    ''' collection to its control by reference.
    ''' </summary>
    Protected Overrides Sub SetFields()
        If Not Knocker.IsNew Then
            ' Only a knocker that is already stored is loaded through the builder; a new one has
            ' nothing to fetch.
            Builder.DoorknockerBuilder.GetDoorknockerData(Me.Knocker)
        End If
        With Me.UiDoorKnockerDetail1
            .RepID = Knocker.Repid
            .FullName = Knocker.Name
            .FirstName = Knocker.Firstname
            .LastName = Knocker.Lastname
            .Address = Knocker.Address
            .City = Knocker.City
            .State = Knocker.State
            .Zip = Knocker.Zip
            .Phone = Knocker.Phone
            .Fax = Knocker.Fax
            .Mobile = Knocker.Mobile
            .WorkPhone = Knocker.Workphone
            .Email = Knocker.Email
            ' The area is looked up only when at least one contact location exists; with none, the
            ' detail control's Area is left as it was.
            If Knocker.Contactlocations.Count > 0 Then
                .Area = Builder.AreaBuilder.GetArea(Knocker)
            End If
        End With

        ' These assignments share the collections themselves, so adding or removing rows in a
        ' control changes Knocker directly.
        Me.UiCalls1.Calls = Knocker.Calllog
        Me.UiFiles1.DocumentList = Knocker.File
        Me.UiNotes1.Notes = Knocker.Note
        Me.UiDoorKnockerSchedule1.PropertySchedule = Knocker.Doorknockerschedule
        Me.UiPropertyLeadList1.Entities = Knocker.PropertyleadCollectionViaDoorknockerschedule
        Me.UiReminder1.ReminderList = Knocker.ReminderCollectionViaContactreminder
    End Sub
#End Region
#Region "Save"
    ''' <summary>
    ''' Builds one unit of work from every dirty related entity, every tracked removal and the
    ''' knocker itself, then commits it in one call. On any exception the error text is shown and
    ''' Clear is skipped, so the queued work and the trackers stay as they were.
    ''' </summary>
    Public Sub Save()
        Try
            ' The two-argument calls queue only the entity with refetch after save; the
            ' four-argument calls further below also pass the recurse flag, so related entities
            ' are saved along with it.
            If Knocker.Note.DirtyEntities.Count > 0 Then
                For Each entity As NoteEntity In Knocker.Note
                    If entity.IsDirty Then uow.AddForSave(entity, True)
                Next
            End If
            If Knocker.Calllog.DirtyEntities.Count > 0 Then
                For Each entity As CalllogEntity In Knocker.Calllog
                    If entity.IsDirty Then uow.AddForSave(entity, True)
                Next
            End If
            If Knocker.File.DirtyEntities.Count > 0 Then
                For Each entity As FileEntity In Knocker.File
                    If entity.IsDirty Then uow.AddForSave(entity, True)
                Next
            End If
            ' Only reminders that already exist are saved here; a new reminder reaches the
            ' database through the ContactreminderEntity link that wraps it, which is saved
            ' recursively.
            For Each r As ReminderEntity In Knocker.ReminderCollectionViaContactreminder.DirtyEntities
                If Not r.IsNew Then uow.AddForSave(r, True)
            Next
            ' Contact reminder links are recursive saves, so the ReminderEntity each new link
            ' holds is saved with it.
            If Knocker.Contactreminder.DirtyEntities.Count > 0 Then
                For Each entity As ContactreminderEntity In Knocker.Contactreminder
                    ' Passing Nothing means no extra restriction on the save.
                    If entity.IsDirty Then uow.AddForSave(entity, Nothing, True, True)
                Next
            End If
            If Knocker.Doorknockerschedule.DirtyEntities.Count > 0 Then
                For Each entity As DoorknockerscheduleEntity In Knocker.Doorknockerschedule
                    If entity.IsDirty Then uow.AddForSave(entity, Nothing, True, True)
                Next
            End If
            If Me.Knocker.Contactreminder.DirtyEntities.Count > 0 Then
                For Each entity As ContactreminderEntity In Knocker.Contactreminder
                    If entity.IsDirty Then uow.AddForSave(entity, Nothing, True, True)
                Next
            End If
            If Knocker.Contactlocations.DirtyEntities.Count > 0 Then
                For Each entity As ContactlocationsEntity In Knocker.Contactlocations
                    If entity.IsDirty Then uow.AddForSave(entity, Nothing, True, True)
                Next
            End If
            ' Each non-empty tracker is queued for deletion; empty ones are skipped so no empty
            ' delete action is added.
            If ReminderTracker.Count > 0 Then uow.AddCollectionForDelete(ReminderTracker)
            If NoteTracker.Count > 0 Then uow.AddCollectionForDelete(NoteTracker)
            If CallTracker.Count > 0 Then uow.AddCollectionForDelete(CallTracker)
            If FileTracker.Count > 0 Then uow.AddCollectionForDelete(FileTracker)
            If ScheduleTracker.Count > 0 Then uow.AddCollectionForDelete(ScheduleTracker)
            If ContactLocationTracker.Count > 0 Then uow.AddCollectionForDelete(ContactLocationTracker)

            ' The edited field values are copied back before the knocker's dirty check just below;
            ' without this copy, changes made only to detail fields would leave IsDirty false and
            ' the knocker would not be saved.
            With Me.UiDoorKnockerDetail1
                Knocker.Repid = .RepID
                Knocker.Name = .FullName
                Knocker.Firstname = .FirstName
                Knocker.Lastname = .LastName
                Knocker.Address = .Address
                Knocker.City = .City
                Knocker.State = .State
                Knocker.Zip = .Zip
                Knocker.Phone = .Phone
                Knocker.Fax = .Fax
                Knocker.Mobile = .Mobile
                Knocker.Workphone = .WorkPhone
                Knocker.Email = .Email
            End With

            ' The recursive save of the knocker also takes its related collections along.
            If Knocker.IsDirty Then uow.AddForSave(Knocker, Nothing, True, True)
            ' The host's save callback, if set, receives the knocker before the database commit.
            If Not Me.SaveEntity_Click Is Nothing Then
                SaveEntity_Click(Knocker)
            End If
            ' Nothing reaches the database until this single call; if it throws, the catch below
            ' runs and nothing after it does.
            Database.SaveUnitOfWork(uow)
            Clear()
        Catch ex As Exception
            ' The full exception text is shown, and the form keeps its unsaved state for another
            ' attempt.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Doorknocker Was Not Saved")
        End Try
    End Sub
    ''' <summary>
    ''' Stores both layouts under the same keys SetLayout reads, so the next opening of the form
    ''' restores them.
    ''' </summary>
    Private Sub frmDoorKnocker_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.UiPropertyLeadList1.SaveLayout(PropertyListLayout)
        Me.UiDoorKnockerDetail1.SaveLayout()
    End Sub

#End Region
#Region "Ribbon Control Events"
    Private Sub frmKnocker_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        SelectionPage(Title)
    End Sub
    ''' <summary>
    ''' The Title argument is not used; the choice comes from the ribbon's selected page caption. A
    ''' caption not in the list leaves the current control in front, for example "Properties" shows
    ''' the property lead grid.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)
        Select Case RibbonControl.SelectedPage.Text
            Case "Home"
                Me.UiDoorKnockerDetail1.BringToFront()
            Case "Properties"
                Me.UiPropertyLeadList1.BringToFront()
            Case "Calls"
                Me.UiCalls1.BringToFront()
            Case "Attached Files"
                Me.UiFiles1.BringToFront()
            Case "Notes"
                Me.UiNotes1.BringToFront()
            Case "Property Schedule"
                Me.UiDoorKnockerSchedule1.BringToFront()
            Case "Reminders"
                Me.UiReminder1.BringToFront()
        End Select
    End Sub
    Private Sub itmCallDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCallDelete.ItemClick
        Me.UiCalls1.Delete()
    End Sub
    Private Sub itmCallNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCallNew.ItemClick
        Me.UiCalls1.NewCall()
    End Sub
    Private Sub itmCallOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCallOpen.ItemClick
        Me.UiCalls1.OpenCall()
    End Sub
    Private Sub itmClose_ItemClick1(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        FormClose()
    End Sub
    ''' <summary>
    ''' When the host set a close callback, closing is handed to it; otherwise the form closes
    ''' itself.
    ''' </summary>
    Private Sub FormClose()
        If Not Me.Close_Click Is Nothing Then
            Close_Click(Me)
        Else
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Only after the user confirms Yes does the host callback run and the knocker get deleted; if
    ''' anything throws, the error is shown and the form stays open.
    ''' </summary>
    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        If DevExpress.XtraEditors.XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Knocker?", "Delete Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Try
                ' The host delete callback runs before the database delete.
                If Not Me.DeleteEntity_Click Is Nothing Then
                    DeleteEntity_Click(Me.Knocker)
                End If
                Database.DeleteEntity(Me.Knocker)
                Me.FormClose()
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Deletion Error.")
            End Try
        End If

    End Sub
    Private Sub itmFileDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileDelete.ItemClick
        Me.UiFiles1.DeleteSelected()
    End Sub
    Private Sub itmFileNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileNew.ItemClick
        Me.UiFiles1.NewFile()
    End Sub
    Private Sub itmFileOpenContent_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileOpenContent.ItemClick
        Me.UiFiles1.OpenFile()
    End Sub
    Private Sub itmFileSaveAs_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileSaveAs.ItemClick
        Me.UiFiles1.SaveAs()
    End Sub
    ''' <summary>
    ''' A host callback, when present, decides how a new knocker opens; without one the form builds
    ''' its own window.
    ''' </summary>
    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        If Not Me.NewEntity_Click Is Nothing Then
            NewEntity_Click(Me)
        Else
            ' The new form gets an empty entity through the loading constructor, and a
            ' frmContainer is created around it.
            Dim door As New frmDoorKnocker(New DoorknockerEntity)
            Dim cont As New frmContainer(door)
            ' The container's CloseForm becomes the new form's close callback.
            door.CloseClick = AddressOf cont.CloseForm
            cont.Text = "Doorknocker"
            door.Show()
            door = Nothing
        End If

    End Sub
    Private Sub itmNoteDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteDelete.ItemClick
        Me.UiNotes1.Delete()
    End Sub
    Private Sub itmNoteNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteNew.ItemClick
        Me.UiNotes1.NewNote()
    End Sub
    Private Sub itmNoteOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteOpen.ItemClick
        Me.UiNotes1.OpenNote()
    End Sub
    Private Sub itmNotePrint_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNotePrint.ItemClick
        Me.UiNotes1.PrintNote()
    End Sub
    Private Sub itmNotePrintPreview_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNotePrintPreview.ItemClick
        Me.UiNotes1.PrintPreviewNote()
    End Sub
    Private Sub itmPropertyRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyRemove.ItemClick
        Me.UiPropertyLeadList1.DeleteEntities()
    End Sub
    Private Sub itmPropertyNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyNew.ItemClick
        Me.UiPropertyLeadList1.NewEntity()
    End Sub
    Private Sub itmPropertyOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyOpen.ItemClick
        Me.UiPropertyLeadList1.OpenEntity()
    End Sub
    ''' <summary>
    ''' Drops the pending unit of work and tracked removals, then runs SetFields again, which for a
    ''' stored knocker calls the builder once more and rebinds the controls.
    ''' </summary>
    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        Clear()
        SetFields()
    End Sub
    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Save()
    End Sub
    Private Sub itmLocationAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLocationAdd.ItemClick
        UiDoorknockerDetail1.AddArea()
    End Sub
    Private Sub itmLocationRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLocationRemove.ItemClick
        UiDoorknockerDetail1.RemoveArea()
    End Sub
    Private Sub itmReminderDay_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderDay.ItemClick
        Me.UiReminder1.ViewDay()
    End Sub
    Private Sub itmReminderDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderDelete.ItemClick
        UiReminder1.DeleteReminders()
    End Sub
    Private Sub itmReminderMonth_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderMonth.ItemClick
        UiReminder1.ViewMonth()
    End Sub
    Private Sub itmReminderNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderNew.ItemClick
        UiReminder1.NewReminder()
    End Sub
    Private Sub itmReminderOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderOpen.ItemClick
        UiReminder1.OpenReminder()
    End Sub
    Private Sub itmReminderPrint_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderPrint.ItemClick
        UiReminder1.Print()
    End Sub
    Private Sub itmReminderPrintPreview_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderPrintPreview.ItemClick
        UiReminder1.PrintPreview()
    End Sub
    Private Sub itmReminderTimeline_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderTimeline.ItemClick
        UiReminder1.ViewTimeline()
    End Sub
    Private Sub itmReminderWeek_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderWeek.ItemClick
        UiReminder1.ViewWeek()
    End Sub
    Private Sub itmReminderWorkWeek_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderWorkWeek.ItemClick
        UiReminder1.ViewWorkWeek()
    End Sub
    ''' <summary>
    ''' A new reminder is not added to the reminder collection directly but wrapped in a
    ''' ContactreminderEntity link on the knocker. Save then stores it through that link's recursive
    ''' save.
    ''' </summary>
    Private Sub UiReminder1_NewReminder_Click(ByVal Reminder As ReminderEntity) Handles UiReminder1.NewReminder_Click
        Dim ContactReminder As New ContactreminderEntity
        ContactReminder.Reminder_ = Reminder
        Me.Knocker.Contactreminder.Add(ContactReminder)
        ContactReminder = Nothing
    End Sub

#End Region
#Region "Property Events"
    ''' <summary>
    ''' Adds a property lead to this knocker's schedule unless one is already there. For example, if
    ''' a schedule row already has Property equal to the lead's Propertyleadid of 42, the method
    ''' returns and adds nothing.
    ''' </summary>
    Private Sub UiPropertyLeadList1_AddEntity_Click(ByVal item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles UiPropertyLeadList1.AddEntity_Click
        Dim Prop As PropertyleadEntity = item
        ' Duplicate check: a property lead is scheduled at most once for this knocker by this
        ' handler.
        For Each entity As DoorknockerscheduleEntity In Knocker.Doorknockerschedule
            If entity.Property = Prop.Propertyleadid Then
                Return
            End If
        Next

        ' A new schedule row starts dated now, stamped with the current user as creator and
        ' updater, and with Label and Status set to 0.
        Dim sched As New DoorknockerscheduleEntity
        sched.Createuser = CurrentUser.GetCurrentUser.UserID
        sched.Updatetimestamp = Date.Now
        sched.Updateuser = CurrentUser.GetCurrentUser.UserID
        sched.Scheduledate = Date.Now
        sched.Label = 0
        sched.Status = 0
        sched.Address_ = Prop.Address
        ' The row is added to both the lead's and the knocker's collections, so it is related to
        ' both when the recursive save of the schedule collection stores it.
        Prop.Doorknockerschedule.Add(sched)
        Me.Knocker.Doorknockerschedule.Add(sched)
        ' The collection is assigned again so the schedule control shows the new row.
        Me.UiDoorKnockerSchedule1.PropertySchedule = Knocker.Doorknockerschedule
        sched = Nothing
        Prop = Nothing
    End Sub
    Private Sub UiPropertyLeadList1_RemoveEntity_Click(ByVal item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles UiPropertyLeadList1.RemoveEntity_Click
        PropertyRemove(item)
    End Sub
    ''' <summary>
    ''' Removes the first schedule row whose Property matches the lead; the removed row goes to
    ''' ScheduleTracker and is deleted on the next Save. If nothing matches, the schedule is only
    ''' rebound.
    ''' </summary>
    Private Sub PropertyRemove(ByVal prop As PropertyleadEntity)
        Dim entity As DoorknockerscheduleEntity
        For Each entity In Knocker.Doorknockerschedule
            If entity.Property = prop.Propertyid Then
                ' Leaving the loop right after Remove avoids continuing the For Each over a collection
                ' that has just changed.
                Knocker.Doorknockerschedule.Remove(entity)
                Exit For
            End If
        Next
        Me.UiDoorKnockerSchedule1.PropertySchedule = Knocker.Doorknockerschedule
        prop = Nothing
        entity = Nothing
    End Sub
    ''' <summary>
    ''' Forms opened from the child controls are placed under this form's MDI parent and given a
    ''' caption.
    ''' </summary>
    Private Sub UiPropertyLeadList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiPropertyLeadList1.ShowForm
        frm.MdiParent = Me.MdiParent
        frm.Text = "Property Lead"
    End Sub
    Private Sub UiCalls1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiCalls1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Doorknocker Call"
    End Sub
    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Doorknocker Note"
    End Sub
#End Region
#Region "Area Events"
    ''' <summary>
    ''' A new contact location is related to both the chosen area and the knocker; it is stored by
    ''' the recursive save of the contact locations in Save.
    ''' </summary>
    Private Sub UiDoorKnockerDetail1_AreaAdded_Click(ByVal Area As AreaEntity) Handles UiDoorKnockerDetail1.AreaAdded_Click
        Dim Work As New ContactlocationsEntity
        Area.Contactlocations.Add(Work)
        ' Adding it to the knocker's collection is what makes Save see it, since Save scans that
        ' collection for dirty entries.
        Me.Knocker.Contactlocations.Add(Work)
        Work = Nothing
    End Sub
    ''' <summary>
    ''' Unlike other removals, the matching work area is deleted from the database at once instead
    ''' of in the Save batch. It is matched by comparing Area with Areaid.
    ''' </summary>
    Private Sub UiDoorKnockerDetail1_AreaRemoved_Click(ByVal Area As AreaEntity) Handles UiDoorKnockerDetail1.AreaRemoved_Click
        For Each entity As ContactlocationsEntity In Knocker.Contactlocations
            If entity.Area = Area.Areaid Then
                Try
                    Database.DeleteEntity(entity)
                Catch ex As Exception
                    DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Error Removing Area.")
                End Try

                ' The entity is removed from the collection even when the delete above failed; it
                ' then lands in ContactLocationTracker and is queued for deletion on the next
                ' Save.
                Me.Knocker.Contactlocations.Remove(entity)
                Return
            End If
        Next
    End Sub
#End Region
#Region "Schedule"
    Private Sub itmScheduleDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleDelete.ItemClick
        UiDoorKnockerSchedule1.DeleteAppointments()
    End Sub
    Private Sub itmScheduleOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleOpen.ItemClick
        UiDoorKnockerSchedule1.OpenAppointment()
    End Sub
    Private Sub itmSchedulePropertyAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSchedulePropertyAdd.ItemClick
        UiDoorKnockerSchedule1.NewAppointment()
    End Sub
    Private Sub itmSchedulePropertyOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSchedulePropertyOpen.ItemClick
        UiDoorKnockerSchedule1.OpenProperty()
    End Sub
    Private Sub itmSchedulePrint_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSchedulePrint.ItemClick
        UiDoorKnockerSchedule1.Print()
    End Sub
    Private Sub itmSchedulePrintPreview_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSchedulePrintPreview.ItemClick
        UiDoorKnockerSchedule1.PrintPreview()
    End Sub
    ''' <summary>
    ''' Keeps the lead list in step with the schedule: deleting an appointment removes the first
    ''' lead whose Propertyleadid equals the appointment's Property, then stops.
    ''' </summary>
    Private Sub UiDoorKnockerSchedule1_Delete_Click(ByVal item As DoorknockerscheduleEntity) Handles UiDoorKnockerSchedule1.Delete_Click
        For Each entity As PropertyleadEntity In UiPropertyLeadList1.Entities
            If entity.Propertyleadid = item.Property Then
                UiPropertyLeadList1.Entities.Remove(entity)
                Return
            End If
        Next
    End Sub
    ''' <summary>
    ''' Opens the chosen lead in a frmForeclosureProperty form under the same MDI parent.
    ''' </summary>
    Private Sub UiDoorKnockerSchedule1_OpenPropertyLead_Click(ByVal PropertyLead As PropertyleadEntity) Handles UiDoorKnockerSchedule1.OpenPropertyLead_Click
        Dim frm As New frmForeclosureProperty(PropertyLead)
        frm.MdiParent = Me.MdiParent
        frm.Text = "Property"
        frm.Show()
    End Sub

#End Region
#Region "Customization"
    ''' <summary>
    ''' Switches the ribbon to the Home page, the page SelectionPage maps to the detail control,
    ''' before starting that control's customization.
    ''' </summary>
    Private Sub itmCustomization_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomization.ItemClick
        RibbonControl.SelectedPage = rpgHome
        UiDoorKnockerDetail1.Customize()
    End Sub
#End Region

    ''' <summary>
    ''' A property added from the schedule control is also added to the lead list, so both views
    ''' show the same leads.
    ''' </summary>
    Private Sub UiDoorKnockerSchedule1_Property_Added(ByVal item As PropertyleadEntity) Handles UiDoorKnockerSchedule1.Property_Added
        UiPropertyLeadList1.Entities.Add(item)
    End Sub
End Class
