' Provides an editing form for one Birdog entity and its related contact locations, reminders,
' notes, files, calls and property leads, each shown in its own embedded control. SetFields loads
' the entity and hands its collections to the controls, so edits made in those controls change the
' entity in place. Save copies the main-tab fields back and queues dirty children and the entity
' into a UnitOfWork2. It then queues for delete whatever the tracker collections hold, commits,
' and resets the unit of work and trackers through Clear. Ribbon items forward to the control that
' owns each action, and when a delegate such as Close_Click is set, the host's handling replaces
' the form's own.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Public Class frmBirdog
    ''' <summary>
    ''' The entity being edited; every load, save, area change and delete reads or writes this one
    ''' instance.
    ''' </summary>
    Dim Birdog As BirdogEntity
    ''' <summary>
    ''' One layout key, used both to restore the property list layout and to save it on close; the
    ''' two calls must use the same key.
    ''' </summary>
    Const PropertyListLayout As String = "BirdogPropertyList"
#Region "Entity Collection Trackers"
    ''' <summary>
    ''' After SetTrackers runs, entities removed from Birdog's matching collections land in these
    ''' collections. Save turns them into deletes, and Clear empties them once the commit succeeds.
    ''' </summary>
    Dim ContactLocationTracker As New EntityCollection(Of ContactlocationsEntity)
    Dim ReminderContactTracker As New EntityCollection(Of ContactreminderEntity)
    Dim ReminderTracker As New EntityCollection(Of ReminderEntity)
    Dim NoteTracker As New EntityCollection(Of NoteEntity)
    Dim FileTracker As New EntityCollection(Of FileEntity)
    Dim CallTracker As New EntityCollection(Of CalllogEntity)
    Dim PropertyTracker As New EntityCollection(Of PropertyleadEntity)
#End Region
    ''' <summary>
    ''' Collects the saves and deletes for a single commit; Clear swaps in a fresh instance so work
    ''' that was already committed is not sent again.
    ''' </summary>
    Dim uow As New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2
#Region "Form Events"

    ''' <summary>
    ''' A blank entity is not passed through SetFields, so no fetch runs and the controls keep their
    ''' designer defaults.
    ''' </summary>
    Sub New()
        InitializeComponent()
        Birdog = New BirdogEntity
        SetLayout()
        SetTrackers()
    End Sub

    ''' <summary>
    ''' SetTrackers runs after SetFields, so the trackers attach to the collections as they stand
    ''' once loaded.
    ''' </summary>
    Sub New(ByVal value As BirdogEntity)
        InitializeComponent()
        Birdog = value
        SetLayout()
        SetFields()
        SetTrackers()
    End Sub

    ''' <summary>
    ''' Uses LLBLGen's removal tracking: each entity removed from one of these collections is added
    ''' to the assigned tracker. This includes reminders removed through the many-to-many reminder
    ''' collection.
    ''' </summary>
    Private Sub SetTrackers()
        Birdog.Contactlocations.RemovedEntitiesTracker = ContactLocationTracker
        Birdog.File.RemovedEntitiesTracker = FileTracker
        Birdog.Note.RemovedEntitiesTracker = NoteTracker
        Birdog.Calllog.RemovedEntitiesTracker = CallTracker
        Birdog.Propertylead.RemovedEntitiesTracker = PropertyTracker
        Birdog.ReminderCollectionViaContactreminder.RemovedEntitiesTracker = ReminderTracker
        Birdog.Contactreminder.RemovedEntitiesTracker = ReminderContactTracker
    End Sub

    ''' <summary>
    ''' Restores the persisted grid and detail layouts; FormClosing saves them in the same pairing.
    ''' </summary>
    Private Sub SetLayout()
        Me.UiBirdogDetail1.RestoreLayout()
        Me.UiPropertyLeadList1.RestoreLayout(PropertyListLayout)
    End Sub

    ''' <summary>
    ''' Clears the same tracker instances rather than replacing them, so the collections keep
    ''' pointing at them. Run after a successful commit or before a refresh.
    ''' </summary>
    Private Sub Clear()
        uow = New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2
        Me.NoteTracker.Clear()
        Me.CallTracker.Clear()
        Me.FileTracker.Clear()
        Me.PropertyTracker.Clear()
        Me.ReminderTracker.Clear()
        Me.ContactLocationTracker.Clear()
        Me.ReminderContactTracker.Clear()
    End Sub

    ''' <summary>
    ''' Loads the entity into the controls; it also serves Refresh, which calls it again after
    ''' Clear.
    ''' </summary>
    Protected Overrides Sub SetFields()
        If (Not Birdog.IsNew) Then
            ' Only a persisted entity is fetched; a new one has no stored data to load.
            Builder.BirdogBuilder.GetBirdogData(Birdog)
        End If
        'Main Tab
        With Me.UiBirdogDetail1
            .RepID = Birdog.Repid
            .FullName = Birdog.Name
            .FirstName = Birdog.Firstname
            .LastName = Birdog.Lastname
            .Address = Birdog.Address
            .City = Birdog.City
            .State = Birdog.State
            .Zip = Birdog.Zip
            .Phone = Birdog.Phone
            .Fax = Birdog.Fax
            .Mobile = Birdog.Mobile
            .WorkPhone = Birdog.Workphone
            .Email = Birdog.Email
            ' Areas come from the many-to-many relation through the contact-location link
            ' entities, the same links the area add and remove handlers edit.
            .Area = Birdog.AreaCollectionViaContactlocations
        End With
        ' The controls get the entity's own collection objects, so their adds, edits and removals
        ' show up in the dirty checks and trackers used by Save.
        Me.UiCalls1.Calls = Birdog.Calllog
        Me.UiFiles1.DocumentList = Birdog.File
        Me.UiNotes1.Notes = Birdog.Note
        Me.UiReminder1.ReminderList = Birdog.ReminderCollectionViaContactreminder
        Me.UiPropertyLeadList1.Entities = Birdog.Propertylead
    End Sub

    ''' <summary>
    ''' Order matters here: children are queued first, then tracked removals, then the main fields
    ''' are copied back before the entity's own dirty check. The host callback runs next, and the
    ''' commit comes last.
    ''' </summary>
    Public Overloads Sub Save()
        Try
            'Notes
            If Birdog.Note.DirtyEntities.Count > 0 Then
                For Each D As NoteEntity In Birdog.Note
                    If D.IsDirty Then
                        uow.AddForSave(D, True)
                    End If
                Next
            End If
            'Calls
            If Birdog.Calllog.DirtyEntities.Count > 0 Then
                For Each D As CalllogEntity In Birdog.Calllog
                    If D.IsDirty Then
                        uow.AddForSave(D, True)
                    End If
                Next
            End If
            'Files
            If Birdog.File.DirtyEntities.Count > 0 Then
                For Each D As FileEntity In Birdog.File
                    If D.IsDirty Then
                        uow.AddForSave(D, True)
                    End If
                Next
            End If
            'Reminders
            For Each r As ReminderEntity In Birdog.ReminderCollectionViaContactreminder.DirtyEntities
                If Not r.IsNew Then uow.AddForSave(r, True)
            Next
            If Birdog.Contactreminder.DirtyEntities.Count > 0 Then
                For Each d As ContactreminderEntity In Birdog.Contactreminder
                    If d.IsDirty Then
                        ' Arguments are no restriction filter, refetch and recurse; recursion
                        ' saves the linked reminder along with the link entity.
                        uow.AddForSave(d, Nothing, True, True)
                    End If
                Next
            End If
            'Leads
            If Birdog.Propertylead.DirtyEntities.Count > 0 Then
                For Each d As PropertyleadEntity In Birdog.Propertylead
                    If d.IsDirty Then
                        uow.AddForSave(d, Nothing, True, True)
                    End If
                Next
            End If
            'Areas
            If Birdog.Contactlocations.DirtyEntities.Count > 0 Then
                For Each i As ContactlocationsEntity In Birdog.Contactlocations
                    If i.IsDirty Then
                        ' Links created by the area-added handler already reference their Area, so
                        ' the recursive save writes the link with both relations set.
                        uow.AddForSave(i, Nothing, True, True)
                    End If
                Next
            End If

            'Traking Changes
            If Me.ContactLocationTracker.Count > 0 Then
                uow.AddCollectionForDelete(ContactLocationTracker)
            End If
            If Me.ReminderTracker.Count > 0 Then
                uow.AddCollectionForDelete(ReminderTracker)
            End If
            If Me.NoteTracker.Count > 0 Then
                uow.AddCollectionForDelete(NoteTracker)
            End If
            If Me.CallTracker.Count > 0 Then
                uow.AddCollectionForDelete(CallTracker)
            End If
            If Me.FileTracker.Count > 0 Then
                uow.AddCollectionForDelete(FileTracker)
            End If
            If Me.PropertyTracker.Count > 0 Then
                uow.AddCollectionForDelete(PropertyTracker)
            End If
            If Me.ReminderContactTracker.Count > 0 Then
                uow.AddCollectionForDelete(ReminderContactTracker)
            End If

            'Main Tab
            With Me.UiBirdogDetail1
                ' Copies the main-tab values into the entity before the IsDirty check, so edits
                ' made only on this tab still mark the entity for saving.
                Birdog.Repid = .RepID
                Birdog.Name = .FullName
                Birdog.Firstname = .FirstName
                Birdog.Lastname = .LastName
                Birdog.Address = .Address
                Birdog.City = .City
                Birdog.State = .State
                Birdog.Zip = .Zip
                Birdog.Phone = .Phone
                Birdog.Fax = .Fax
                Birdog.Mobile = .Mobile
                Birdog.Workphone = .WorkPhone
                Birdog.Email = .Email
            End With

            ' Save everything
            If Birdog.IsDirty Then
                ' Recursive save of the root entity, queued after its children.
                uow.AddForSave(Birdog, Nothing, True, True)
            End If
            ' The host receives the entity after everything is queued but before the database
            ' commit.
            If SaveEntity_Click IsNot Nothing Then
                SaveEntity_Click.Invoke(Birdog)
            End If
            ' Clear is reached only after a successful commit. On an exception the message is
            ' shown, and the queued items and trackers stay as they are.
            Database.SaveUnitOfWork(uow)
            Clear()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Birdog Was Not Saved")
        End Try
    End Sub

    ''' <summary>
    ''' Persists layouts with the same calls and key that SetLayout restores from.
    ''' </summary>
    Private Sub frmBirdog_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UiBirdogDetail1.SaveLayout()
        UiPropertyLeadList1.SaveLayout(PropertyListLayout)
    End Sub

    ''' <summary>
    ''' Forwards the base form's page-change notification to the overridable page switch.
    ''' </summary>
    Private Sub frmbirdog_SelectionPage_Changed(ByVal Title As String) Handles MyBase.SelectionPage_Changed
        SelectionPage(Title)
    End Sub

    ''' <summary>
    ''' Chooses by the ribbon's selected page text; the Title argument is not read. A page whose
    ''' text matches none of these cases leaves the current control in front.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)
        Select Case RibbonControl.SelectedPage.Text
            Case "Home" : Me.UiBirdogDetail1.BringToFront()
            Case "Properties" : Me.UiPropertyLeadList1.BringToFront()
            Case "Calls" : Me.UiCalls1.BringToFront()
            Case "Attached Files" : Me.UiFiles1.BringToFront()
            Case "Notes" : Me.UiNotes1.BringToFront()
            Case "Reminders" : Me.UiReminder1.BringToFront()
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
    ''' With no Close_Click delegate set, the form closes itself; otherwise the host decides, as the
    ''' container wired in the new-entity handler does.
    ''' </summary>
    Private Sub FormClose()
        If Close_Click Is Nothing Then
            Me.Close()
        Else
            Close_Click.Invoke(Me)
        End If
    End Sub

    ''' <summary>
    ''' Only a Yes answer proceeds. The host callback runs first, then the database delete, and the
    ''' form closes only when both succeed. Any exception shows a message and leaves the form open.
    ''' </summary>
    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        If (DevExpress.XtraEditors.XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Birdog?", _
                    "Delete Confirm", _
                    Windows.Forms.MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes) Then
            Try
                If DeleteEntity_Click IsNot Nothing Then
                    DeleteEntity_Click.Invoke(Birdog)
                End If
                Database.DeleteEntity(Birdog)
                FormClose()
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Deletion Error.")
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
    ''' Without a host handler, a second form is created for a blank entity and wrapped in a
    ''' frmContainer. Its close request is routed to the container's CloseForm.
    ''' </summary>
    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        If (Me.NewEntity_Click Is Nothing) Then
            Dim Contact As New frmBirdog(New BirdogEntity)
            Dim frmconQuote As New frmContainer(Contact)
            Contact.CloseClick = New frmDetail.CloseForm(AddressOf frmconQuote.CloseForm)
            frmconQuote.Text = "Birdog"
            Contact.Show()
        Else
            Me.NewEntity_Click.Invoke(Me)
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

    Private Sub itmPropertyDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyDelete.ItemClick
        UiPropertyLeadList1.DeleteEntities()
    End Sub

    Private Sub itmPropertyNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyNew.ItemClick
        UiPropertyLeadList1.NewEntity()
    End Sub

    Private Sub itmPropertyOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyOpen.ItemClick
        UiPropertyLeadList1.OpenEntity()
    End Sub

    ''' <summary>
    ''' Clear discards queued work and tracked removals before SetFields reloads, so removals made
    ''' since the last save are no longer queued for delete.
    ''' </summary>
    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        Clear()
        SetFields()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Save()
    End Sub

    ''' <summary>
    ''' The new link is added to both the area's and the Birdog's collections so it references both
    ''' ends. Save's Areas step then persists it.
    ''' </summary>
    Private Sub UiBirdogDetail1_AreaAdded_Click(ByVal Area As AreaEntity) Handles UiBirdogDetail1.AreaAdded_Click
        Dim Location As New ContactlocationsEntity
        Area.Contactlocations.Add(Location)
        Birdog.Contactlocations.Add(Location)
    End Sub

    Private Sub UiBirdogDetail1_AreaRemoved_Click(ByVal Area As AreaEntity) Handles UiBirdogDetail1.AreaRemoved_Click
        ' Track the Location that was removed
        ' It will be set for delete when Save() is invoked
        For Each Location As ContactlocationsEntity In Birdog.Contactlocations
            ' Only the first link whose Area equals the area's key is removed. Exit For is needed
            ' because the collection is changed inside its own For Each.
            If Location.Area = Area.Areaid Then
                Try
                    ' The link is deleted in the database right away, not left to Save. If that
                    ' fails, a message is shown and the removal below still happens.
                    Database.DeleteEntity(Location)
                Catch ex As Exception
                    DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Error Removing Area.")
                End Try
                ' Removing the link also places it in ContactLocationTracker through the tracker
                ' wired in SetTrackers.
                Birdog.Contactlocations.Remove(Location)
                Exit For
            End If
        Next
    End Sub

    Private Sub itmLocationAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLocationAdd.ItemClick
        UiBirdogDetail1.AddArea()
    End Sub

    Private Sub itmLocationRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLocationRemove.ItemClick
        UiBirdogDetail1.RemoveArea()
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
    ''' A new reminder is wrapped in a link entity added to Birdog.Contactreminder, and Save's
    ''' recursive link save persists both.
    ''' </summary>
    Private Sub UiReminder1_NewReminder_Click(ByVal Reminder As ReminderEntity) Handles UiReminder1.NewReminder_Click
        Dim ContactReminder As New ContactreminderEntity
        ContactReminder.Reminder_ = Reminder
        Birdog.Contactreminder.Add(ContactReminder)
    End Sub


#End Region

    ''' <summary>
    ''' Forms opened from the child controls share this form's MDI parent and get a fixed caption.
    ''' </summary>
    Private Sub UiPropertyLeadList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiPropertyLeadList1.ShowForm
        frm.MdiParent = Me.MdiParent
        frm.Text = "Property Lead"
    End Sub

    Private Sub UiCalls1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiCalls1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Birdog Call"
    End Sub

    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Birdog Note"
    End Sub

    ''' <summary>
    ''' Selecting the Home page first puts the ribbon on the page that fronts the detail control,
    ''' then customization starts on that control.
    ''' </summary>
    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        Me.RibbonControl.SelectedPage = Me.rpgHome
        Me.UiBirdogDetail1.Customize()
    End Sub
End Class
