' A contractor detail form loads a ContractorEntity into an editor control and into child-list
' controls (calls, files, notes, reminders, repair schedule, repair bids), lets the ribbon switch
' between them, and writes changes back in one unit of work. Building the form restores the editor
' layout, binds the entity (only in the constructor that takes an entity), and then attaches
' removal trackers to the entity's child collections. Save collects dirty children, queues tracked
' removals for delete, copies editor values back onto the entity and commits, after which Clear
' resets the unit of work and empties the trackers. Most ribbon handlers forward to a child
' control, and delegates such as SaveEntity_Click, DeleteEntity_Click, Close_Click and
' NewEntity_Click let a hosting form step in when they are set.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Public Class frmContractor
    Inherits frmDetail
    ''' <summary>
    ''' The entity being edited; SetFields reads from it, Save writes to it, and its child
    ''' collections are the same instances the list controls edit.
    ''' </summary>
    Dim Contractor As ContractorEntity
    ''' <summary>
    ''' The trackers belong to the form rather than the entity, so removals pile up across edits
    ''' until Clear empties them after a successful commit or on refresh.
    ''' </summary>
    Private ReminderContactTracker As New EntityCollection(Of ContactreminderEntity)()
    Private ReminderTracker As New EntityCollection(Of ReminderEntity)()
    Private NoteTracker As New EntityCollection(Of NoteEntity)()
    Private FileTracker As New EntityCollection(Of FileEntity)()
    Private CallTracker As New EntityCollection(Of CalllogEntity)()
    Private RepairTracker As New EntityCollection(Of RepairEntity)()

    ''' <summary>
    ''' Save fills this unit of work and Clear replaces it, so it is only reset after SaveUnitOfWork
    ''' returns without throwing or on refresh.
    ''' </summary>
    Dim uow As New UnitOfWork2

    ''' <summary>
    ''' A blank entity gets no SetFields call, so the editor keeps its designer defaults and the
    ''' list controls are not given the entity's collections.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Contractor = New ContractorEntity
        Me.SetLayout()
        SetTrackers()

    End Sub
    ''' <summary>
    ''' SetFields runs before SetTrackers, so the trackers attach to the collections as they stand
    ''' after GetContractorData has filled the entity.
    ''' </summary>
    Public Sub New(ByVal value As ContractorEntity)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Contractor = value
        Me.SetLayout()
        SetFields()
        SetTrackers()
    End Sub

    ''' <summary>
    ''' Each collection records the entities removed from it in its tracker, and Save queues those
    ''' for delete. The Contactreminder removals are collected in ReminderContactTracker, and
    ''' reminder removals in ReminderTracker.
    ''' </summary>
    Private Sub SetTrackers()
        Contractor.Contactreminder.RemovedEntitiesTracker = ReminderContactTracker
        Contractor.File.RemovedEntitiesTracker = FileTracker
        Contractor.Note.RemovedEntitiesTracker = NoteTracker
        Contractor.Calllog.RemovedEntitiesTracker = CallTracker
        Contractor.Repair.RemovedEntitiesTracker = RepairTracker
        Contractor.ReminderCollectionViaContactreminder.RemovedEntitiesTracker = ReminderTracker
    End Sub
    ''' <summary>
    ''' RestoreLayout is paired with SaveLayout in the FormClosing handler, so editor layout changes
    ''' persist between openings.
    ''' </summary>
    Private Sub SetLayout()
        UiContractorDetail1.RestoreLayout()
    End Sub
    ''' <summary>
    ''' Emptying the trackers after a commit keeps entities that were already deleted from being
    ''' queued again by the next Save.
    ''' </summary>
    Private Sub Clear()
        uow = New UnitOfWork2
        Me.NoteTracker.Clear()
        Me.CallTracker.Clear()
        Me.FileTracker.Clear()
        Me.RepairTracker.Clear()
        Me.ReminderTracker.Clear()
        Me.ReminderContactTracker.Clear()
    End Sub
    ''' <summary>
    ''' A saved entity has its related data fetched first; a new one has nothing to fetch, so it is
    ''' bound as it stands. The collections are passed by reference, so edits in the controls change
    ''' the entity directly and Save later finds them through DirtyEntities.
    ''' </summary>
    Protected Overrides Sub SetFields()
        If Contractor.IsNew = False Then
            ContractorBuilder.GetContractorData(Contractor)
        End If
        With UiContractorDetail1
            .Company = Contractor.Companyname
            .FullName = Contractor.Name
            .FirstName = Contractor.Firstname
            .LastName = Contractor.Lastname
            .Address = Contractor.Address
            .City = Contractor.City
            .State = Contractor.State
            .Zip = Contractor.Zip
            .Phone = Contractor.Phone
            .Fax = Contractor.Fax
            .Mobile = Contractor.Mobile
            .WorkPhone = Contractor.Workphone
            .Email = Contractor.Email
            .Website = Contractor.Website
            .ContractorType = Contractor.Contractortype
            .LeadType = Contractor.Leadtype
            .LicenseNumber = Contractor.Licensenumber
            ' Area gets the many-to-many area collection for display; adding and removing areas
            ' goes through the AreaAdded and AreaRemoved events, which change Contactlocations
            ' instead.
            .Area = Contractor.AreaCollectionViaContactlocations

        End With
        UiCalls1.Calls = Contractor.Calllog
        UiFiles1.DocumentList = Contractor.File
        UiNotes1.Notes = Contractor.Note
        UiReminder1.ReminderList = Contractor.ReminderCollectionViaContactreminder
        UiRepairTimeline1.PropertyRepairs = Contractor.Repair
        UiRepairBid1.DocumentList = Contractor.Repairbid
    End Sub

    ''' <summary>
    ''' Order matters: child saves and deletes are queued, editor values are copied onto the entity,
    ''' the entity is queued if dirty, the host callback runs, and only then is the unit of work
    ''' committed. Any exception in these steps skips both the commit and Clear.
    ''' </summary>
    Public Sub Save()
        Try



            ' The DirtyEntities count only decides whether to scan; the loop still checks each
            ' member because it walks the whole collection, so with 5 notes and 1 edited, one
            ' AddForSave call is made.
            If Contractor.Note.DirtyEntities.Count > 0 Then
                For Each Detail As NoteEntity In Contractor.Note
                    If Detail.IsDirty = True Then
                        uow.AddForSave(Detail, True)
                    End If
                Next
            End If
            If Contractor.Calllog.DirtyEntities.Count > 0 Then
                For Each Detail As CalllogEntity In Contractor.Calllog
                    If Detail.IsDirty = True Then
                        uow.AddForSave(Detail, True)
                    End If
                Next
            End If
            If Contractor.File.DirtyEntities.Count > 0 Then
                For Each Detail As FileEntity In Contractor.File
                    If Detail.IsDirty = True Then
                        uow.AddForSave(Detail, True)
                    End If
                Next
            End If
            ' Only existing reminders are queued here. A new reminder is wrapped in a new
            ' ContactreminderEntity by UiReminder1_NewReminder_Click, and that link entity is
            ' queued in the next block with its recursive flag set.
            For Each r As ReminderEntity In Contractor.ReminderCollectionViaContactreminder.DirtyEntities
                If Not r.IsNew Then uow.AddForSave(r, True)
            Next
            If Contractor.Contactreminder.DirtyEntities.Count > 0 Then
                For Each Detail As ContactreminderEntity In Contractor.Contactreminder
                    If Detail.IsDirty = True Then
                        ' The four-argument AddForSave passes no restriction predicate (Nothing)
                        ' and sets both flags to True.
                        uow.AddForSave(Detail, Nothing, True, True)
                    End If
                Next
            End If

            ' Location links come from UiContractorDetail1_AreaAdded_Click. They have no tracker
            ' because UiContractorDetail1_AreaRemoved_Click deletes removed links from the
            ' database at once.
            If Contractor.Contactlocations.DirtyEntities.Count > 0 Then
                For Each Detail As ContactlocationsEntity In Contractor.Contactlocations
                    If Detail.IsDirty = True Then
                        uow.AddForSave(Detail, Nothing, True, True)
                    End If
                Next
            End If
            If Contractor.Repair.DirtyEntities.Count > 0 Then
                For Each Detail As RepairEntity In Contractor.Repair
                    If Detail.IsDirty = True Then
                        uow.AddForSave(Detail, Nothing, True, True)
                    End If
                Next
            End If
            ' Deletes are queued after all saves. The Count checks skip trackers with nothing
            ' removed since the last Clear.
            If ReminderContactTracker.Count > 0 Then
                uow.AddCollectionForDelete(ReminderContactTracker)
            End If
            If ReminderTracker.Count > 0 Then
                uow.AddCollectionForDelete(ReminderTracker)
            End If
            If NoteTracker.Count > 0 Then
                uow.AddCollectionForDelete(NoteTracker)
            End If
            If CallTracker.Count > 0 Then
                uow.AddCollectionForDelete(CallTracker)
            End If
            If FileTracker.Count > 0 Then
                uow.AddCollectionForDelete(FileTracker)
            End If
            If RepairTracker.Count > 0 Then
                uow.AddCollectionForDelete(RepairTracker)
            End If
            ' Editor values must be copied onto the entity before the IsDirty check below; if this
            ' block moved after it, field edits would not queue the contractor for save.
            With UiContractorDetail1
                Contractor.Companyname = .Company
                Contractor.Name = .FullName
                Contractor.Firstname = .FirstName
                Contractor.Lastname = .LastName
                Contractor.Address = .Address
                Contractor.City = .City
                Contractor.State = .State
                Contractor.Zip = .Zip
                Contractor.Phone = .Phone
                Contractor.Fax = .Fax
                Contractor.Mobile = .Mobile
                Contractor.Workphone = .WorkPhone
                Contractor.Email = .Email
                Contractor.Website = .Website
                Contractor.Contractortype = .ContractorType
                Contractor.Leadtype = .LeadType
                Contractor.Licensenumber = .LicenseNumber
            End With
            If Contractor.IsDirty Then
                uow.AddForSave(Contractor, Nothing, True, True)
            End If
            ' The host callback runs before the commit, so it sees the entity with the editor
            ' values but not yet stored. If it throws, the catch shows the error and nothing is
            ' committed.
            If SaveEntity_Click IsNot Nothing Then
                SaveEntity_Click.Invoke(Contractor)
            End If
            ' Clear runs only when the commit returns normally. On failure the queued unit of work
            ' and the trackers keep their contents.
            Database.SaveUnitOfWork(uow)
            Me.Clear()
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Contractor Was Not Saved")
        End Try
    End Sub
    ''' <summary>
    ''' Layout is written on every close, matching the RestoreLayout call made while the form is
    ''' built.
    ''' </summary>
    Private Sub frmContractor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UiContractorDetail1.SaveLayout()
    End Sub

    Private Sub frmbirdog_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        SelectionPage(Title)
    End Sub

    ''' <summary>
    ''' The case is chosen by the selected ribbon page's text, not by Title. Both "Schedule" and
    ''' "Work Schedule" bring the repair timeline forward, and a page text not listed leaves the
    ''' current control in front.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)
        Select Case RibbonControl.SelectedPage.Text
            Case "Home"
                UiContractorDetail1.BringToFront()
            Case "Schedule"
                UiRepairTimeline1.BringToFront()
            Case "Calls"
                UiCalls1.BringToFront()
            Case "Attached Files"
                UiFiles1.BringToFront()
            Case "Notes"
                UiNotes1.BringToFront()
            Case "Reminders"
                UiReminder1.BringToFront()
            Case "Work Schedule"
                UiRepairTimeline1.BringToFront()
            Case "Work Bids"
                UiRepairBid1.BringToFront()
        End Select
    End Sub


  
    Private Sub itmCallDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCallDelete.ItemClick
        UiCalls1.Delete()
    End Sub

    Private Sub itmCallNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCallNew.ItemClick
        UiCalls1.NewCall()
    End Sub

    Private Sub itmCallOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCallOpen.ItemClick
        UiCalls1.OpenCall()
    End Sub

    Private Sub itmClose_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        FormClose()
    End Sub
    ''' <summary>
    ''' When a host has set Close_Click, the host takes over closing (itmNew wires it to
    ''' frmContainer.CloseForm); otherwise the form closes itself.
    ''' </summary>
    Private Sub FormClose()
        If Close_Click IsNot Nothing Then
            Close_Click.Invoke(Me)
        Else
            Close()
        End If
    End Sub
    ''' <summary>
    ''' A "No" answer does nothing. The host callback runs before the database delete, and if either
    ''' throws, the error is shown and the form stays open.
    ''' </summary>
    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Contractor?", "Delete Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Try
                If DeleteEntity_Click IsNot Nothing Then
                    DeleteEntity_Click.Invoke(Contractor)
                End If
                ' The delete goes straight to the database, not through the unit of work, so it
                ' takes effect whether or not Save has been called.
                Database.DeleteEntity(Contractor)
                FormClose()
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Deletion Error.")
            End Try
        End If
    End Sub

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

    ''' <summary>
    ''' Without a host delegate, a new entity is opened through the entity constructor. SetFields
    ''' still runs but skips GetContractorData because IsNew is True, and the form is wrapped in a
    ''' frmContainer whose CloseForm handles closing.
    ''' </summary>
    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        If NewEntity_Click IsNot Nothing Then
            NewEntity_Click.Invoke(Me)
        Else
            Dim frm As New frmContractor(New ContractorEntity)
            Dim frmc As New frmContainer(frm)
            frm.CloseClick = New frmDetail.CloseForm(AddressOf frmc.CloseForm)
            frmc.Text = "Contractor"

            frm.Show()
            frm = Nothing
        End If
    End Sub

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

    ''' <summary>
    ''' Clear drops pending deletes and queued saves before SetFields fetches the related data
    ''' again. For a new, unsaved entity nothing is fetched and the fields are just bound again.
    ''' </summary>
    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        Me.Clear()
        Me.SetFields()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Save()
    End Sub

    Private Sub itmLocationAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLocationAdd.ItemClick
        UiContractorDetail1.AddArea()
    End Sub

    Private Sub itmLocationRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLocationRemove.ItemClick
        UiContractorDetail1.RemoveArea()
    End Sub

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
    ''' The reminder the control created is attached through a new link entity added to
    ''' Contactreminder, so Save finds it among that collection's dirty entities.
    ''' </summary>
    Private Sub UiReminder1_NewReminder_Click(ByVal Reminder As Data.EntityClasses.ReminderEntity) Handles UiReminder1.NewReminder_Click
        Dim rm As New ContactreminderEntity
        rm.Reminder_ = Reminder
        Contractor.Contactreminder.Add(rm)
        rm = Nothing
    End Sub

  
    ''' <summary>
    ''' Call forms opened from the list share this form's MDI parent instead of becoming children of
    ''' it.
    ''' </summary>
    Private Sub UiCalls1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiCalls1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Contractor Call"
    End Sub


    ''' <summary>
    ''' Note forms get the same MDI parent as this form and a title that marks them as contractor
    ''' notes.
    ''' </summary>
    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Contractor Note"
    End Sub


    Private Sub itmBidDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmBidDelete.ItemClick
        UiRepairBid1.DeleteSelected()
    End Sub

    Private Sub itmBidNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        UiRepairBid1.NewFile()
    End Sub

    Private Sub itmBidOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmBidOpen.ItemClick
        UiRepairBid1.OpenFile()
    End Sub

    Private Sub itmBidSaveAs_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmBidSaveAs.ItemClick
        UiRepairBid1.SaveAs()
    End Sub

    Private Sub itmScheduleDay_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleDay.ItemClick
        UiRepairTimeline1.ViewDay()
    End Sub

    Private Sub itmScheduleDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleDelete.ItemClick
        UiRepairTimeline1.DeleteRepairs()
    End Sub

    Private Sub itmScheduleMonth_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleMonth.ItemClick
        UiRepairTimeline1.ViewMonth()
    End Sub

    Private Sub itmScheduleNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        UiRepairTimeline1.NewRepair(Me)

    End Sub

    Private Sub itmScheduleOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleOpen.ItemClick
        UiRepairTimeline1.OpenRepair()
    End Sub

    Private Sub itmScheduleTimeline_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleTimeline.ItemClick
        UiRepairTimeline1.ViewTimeline()
    End Sub

    Private Sub itmScheduleWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleWeek.ItemClick
        UiRepairTimeline1.ViewWeek()
    End Sub

    Private Sub itmScheduleWorkWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmScheduleWorkWeek.ItemClick
        UiRepairTimeline1.ViewWorkWeek()
    End Sub

    ''' <summary>
    ''' Repair forms opened from the timeline join this form's MDI parent.
    ''' </summary>
    Private Sub UiRepairTimeline1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiRepairTimeline1.ShowForm
        frm.MdiParent = Me.MdiParent
    End Sub


    ''' <summary>
    ''' The new link entity is added to both the area's and the contractor's collections, so both
    ''' ends are set before Save queues it through the Contactlocations loop.
    ''' </summary>
    Private Sub UiContractorDetail1_AreaAdded_Click(ByVal Area As Data.EntityClasses.AreaEntity) Handles UiContractorDetail1.AreaAdded_Click
        Dim ac As New ContactlocationsEntity
        Area.Contactlocations.Add(ac)
        Contractor.Contactlocations.Add(ac)
        ac = Nothing
    End Sub

    ''' <summary>
    ''' The match is by area key against ac.Area, and only the first match is handled.
    ''' </summary>
    Private Sub UiContractorDetail1_AreaRemoved_Click(ByVal Area As Data.EntityClasses.AreaEntity) Handles UiContractorDetail1.AreaRemoved_Click
        ' Matching compares the link's Area value with the area key, so an area listed twice has
        ' only its first link removed per event.
        For Each ac As ContactlocationsEntity In Contractor.Contactlocations
            If ac.Area = Area.Areaid Then
                Try
                    ' The link is deleted from the database at once, outside the unit of work, so
                    ' a later Save or Refresh cannot undo it.
                    Database.DeleteEntity(ac)
                Catch ex As Exception
                    XtraMessageBox.Show(ex.ToString, "Error Removing Area.")
                End Try
                ' Removal from the collection happens even when the delete threw, after the error
                ' message has been shown.
                Contractor.Contactlocations.Remove(ac)
                ' Leaving right after Remove also keeps the For Each from continuing over a
                ' collection that has just changed.
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' The Home page is selected before Customize so the ribbon shows the page that belongs to the
    ''' contractor editor.
    ''' </summary>
    Private Sub itmCustomization_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomization.ItemClick
        RibbonControl.SelectedPage = rpgHome
        UiContractorDetail1.Customize()
    End Sub
End Class
