' Edits one agent record on a ribbon form. The agent's own fields live in UiAgentDetail1, and its
' calls, files, notes, reminders, property leads and area links each sit in their own panel bound
' to one of the agent's related collections. SetFields loads a stored agent and binds it. Save
' queues every dirty child, every tracked removal and the agent itself in one unit of work, then
' commits it. The removal trackers and the unit of work are state shared by Save, Clear and the
' area handlers, and Clear must follow each commit so nothing is queued twice.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.Builder
Imports DevExpress.XtraEditors

''' <summary>
''' Detail form for one agent. When the base-class delegates NewEntity_Click, SaveEntity_Click,
''' DeleteEntity_Click and Close_Click are set, they are invoked; for new and close the form falls
''' back to its own behavior only when they are not set.
''' </summary>
Public Class frmAgent
    Inherits frmDetail

#Region "Fields"

    Dim Agent As EntityClasses.AgentEntity
    ''' <summary>
    ''' SetTrackers attaches each tracker to one related collection of Agent, where it gathers the
    ''' entities removed from that collection. Save queues their deletes, and Clear empties the
    ''' trackers after a commit.
    ''' </summary>
    Dim ContactLocationTracker As EntityCollection(Of ContactlocationsEntity) = New EntityCollection(Of ContactlocationsEntity)
    Dim ReminderTracker As EntityCollection(Of ReminderEntity) = New EntityCollection(Of ReminderEntity)
    Dim NoteTracker As EntityCollection(Of NoteEntity) = New EntityCollection(Of NoteEntity)
    Dim FileTracker As EntityCollection(Of FileEntity) = New EntityCollection(Of FileEntity)
    Dim CallTracker As EntityCollection(Of CalllogEntity) = New EntityCollection(Of CalllogEntity)
    Dim PropertyTracker As EntityCollection(Of PropertyleadEntity) = New EntityCollection(Of PropertyleadEntity)
    ''' <summary>
    ''' Holds the saves and deletes that Save builds up. Clear replaces it with a fresh instance so
    ''' a committed batch is not replayed.
    ''' </summary>
    Dim uow As New UnitOfWork2

#End Region

#Region "Constructor"

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Agent = New AgentEntity
        ' Layouts are restored before any binding; FormClosing writes them back.
        SetLayout()
        ' A new agent has nothing stored, so SetFields is not called here; the child panels get
        ' Agent's collections only if Refresh later runs SetFields.
        SetTrackers()
    End Sub

    Public Sub New(ByVal value As EntityClasses.AgentEntity)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Agent = value
        SetLayout()
        SetFields()
        ' SetTrackers runs after SetFields, so the trackers attach to the collections Agent holds
        ' once GetAgentData has loaded it.
        SetTrackers()
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Must run after Agent is assigned; a removal made before a tracker is attached is not
    ''' recorded, so Save never deletes it.
    ''' </summary>
    Private Sub SetTrackers()
        Agent.Contactlocations.RemovedEntitiesTracker = ContactLocationTracker
        Agent.File.RemovedEntitiesTracker = FileTracker
        Agent.Note.RemovedEntitiesTracker = NoteTracker
        Agent.Calllog.RemovedEntitiesTracker = CallTracker
        Agent.Propertylead.RemovedEntitiesTracker = PropertyTracker
        Agent.ReminderCollectionViaContactreminder.RemovedEntitiesTracker = ReminderTracker
    End Sub

    Private Sub SetLayout()
        UiAgentDetail1.RestoreLayout()
        UiMLSPropertyList1.RestoreLayout()
    End Sub

    ''' <summary>
    ''' Resets the per-save state after a successful Save and before a Refresh. It leaves Agent and
    ''' its collections untouched.
    ''' </summary>
    Private Sub Clear()
        uow = New UnitOfWork2
        NoteTracker.Clear()
        CallTracker.Clear()
        FileTracker.Clear()
        PropertyTracker.Clear()
        ReminderTracker.Clear()
        ContactLocationTracker.Clear()
    End Sub

    ''' <summary>
    ''' For a stored agent, GetAgentData reloads its data first; a new agent is bound as it is. The
    ''' child panels receive Agent's own collection objects, so edits made there change Agent
    ''' directly and show up in Save's dirty checks.
    ''' </summary>
    Protected Overrides Sub SetFields()
        If Not Agent.IsNew Then
            Builder.AgentBuilder.GetAgentData(Agent)
        End If
        With UiAgentDetail1
            .Company = Agent.Companyname
            .ContactName = Agent.Name
            .FirstName = Agent.Firstname
            .LastName = Agent.Lastname
            .Address = Agent.Address
            .City = Agent.City
            .State = Agent.State
            .Zip = Agent.Zip
            .Phone = Agent.Phone
            .Fax = Agent.Fax
            .Mobile = Agent.Mobile
            .WorkPhone = Agent.Workphone
            .Email = Agent.Email
            .Website = Agent.Website
            .Area = Agent.AreaCollectionViaContactlocations
        End With
        UiCalls1.Calls = Agent.Calllog
        UiFiles1.DocumentList = Agent.File
        UiNotes1.Notes = Agent.Note
        UiReminder1.ReminderList = Agent.ReminderCollectionViaContactreminder
        UiMLSPropertyList1.Entities = Agent.Propertylead
    End Sub

    ''' <summary>
    ''' Order is dirty children, then tracked deletes, then the agent's fields from the detail
    ''' panel, then the host callback, then the commit. On any exception the error is shown and
    ''' Clear is skipped, so uow and the trackers keep what was queued.
    ''' </summary>
    Overloads Sub Save()
        Try
            If Agent.Note.DirtyEntities.Count > 0 Then
                Dim note As NoteEntity
                For Each note In Agent.Note
                    ' The True argument asks for the note to be refetched after it is saved.
                    If note.IsDirty Then uow.AddForSave(note, True)
                Next
            End If
            If Agent.Calllog.DirtyEntities.Count > 0 Then
                Dim ce As CalllogEntity
                For Each ce In Agent.Calllog
                    If ce.IsDirty Then uow.AddForSave(ce, True)
                Next
            End If
            If Agent.File.DirtyEntities.Count > 0 Then
                Dim fe As FileEntity
                For Each fe In Agent.File
                    If fe.IsDirty Then uow.AddForSave(fe, True)
                Next
            End If
            ' Only existing reminders are queued here. A new reminder reaches the database through
            ' its Contactreminder link below, which is saved recursively and so carries the new
            ' reminder with it (see NewReminder_Click).
            For Each r As ReminderEntity In Agent.ReminderCollectionViaContactreminder.DirtyEntities
                If Not r.IsNew Then uow.AddForSave(r, True)
            Next
            If Agent.Contactreminder.DirtyEntities.Count > 0 Then
                Dim cr As ContactreminderEntity
                For Each cr In Agent.Contactreminder
                    ' No restriction predicate is given, and refetch and recurse are both True, so
                    ' entities reachable from the link are saved in the same unit of work.
                    If cr.IsDirty Then uow.AddForSave(cr, Nothing, True, True)
                Next
            End If
            If Agent.Propertylead.DirtyEntities.Count > 0 Then
                Dim pl As PropertyleadEntity
                For Each pl In Agent.Propertylead
                    If pl.IsDirty Then uow.AddForSave(pl, Nothing, True, True)
                Next
            End If
            If Agent.Contactlocations.DirtyEntities.Count > 0 Then
                Dim cl As ContactlocationsEntity
                For Each cl In Agent.Contactlocations
                    If cl.IsDirty Then uow.AddForSave(cl, Nothing, True, True)
                Next
            End If

            ' Entities removed from the tracked collections since the last commit are deleted in
            ' the same batch as the saves.
            If ContactLocationTracker.Count > 0 Then uow.AddCollectionForDelete(ContactLocationTracker)
            If ReminderTracker.Count > 0 Then uow.AddCollectionForDelete(ReminderTracker)
            If NoteTracker.Count > 0 Then uow.AddCollectionForDelete(NoteTracker)
            If CallTracker.Count > 0 Then uow.AddCollectionForDelete(CallTracker)
            If FileTracker.Count > 0 Then uow.AddCollectionForDelete(FileTracker)
            If PropertyTracker.Count > 0 Then uow.AddCollectionForDelete(PropertyTracker)

            ' Panel values are copied back only now, so the IsDirty test below sees edits made in
            ' the detail panel. Areas are not copied back here, because the AreaAdded and
            ' AreaRemoved handlers change them directly.
            With UiAgentDetail1
                Agent.Companyname = .Company
                Agent.Name = .ContactName
                Agent.Firstname = .FirstName
                Agent.Lastname = .LastName
                Agent.Address = .Address
                Agent.City = .City
                Agent.State = .State
                Agent.Zip = .Zip
                Agent.Phone = .Phone
                Agent.Fax = .Fax
                Agent.Mobile = .Mobile
                Agent.Workphone = .WorkPhone
                Agent.Email = .Email
                Agent.Website = .Website
            End With
            ' If no field changed, the agent is not queued; when it is queued, the recursive save
            ' also writes related entities reachable from it.
            If Agent.IsDirty Then uow.AddForSave(Agent, Nothing, True, True)
            ' The host callback sees the agent before the commit. An exception thrown there is
            ' caught below, and nothing is written.
            If Not SaveEntity_Click Is Nothing Then SaveEntity_Click.Invoke(Agent)
            ' Clear runs only if this commit returns without an exception.
            Database.SaveUnitOfWork(uow)
            Clear()
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Agent Was Not Saved")
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the panel by the selected ribbon page's caption, not by Title. A caption not listed
    ''' leaves the current panel in front.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)
        Select Case RibbonControl.SelectedPage.Text
            Case "Home"
                UiAgentDetail1.BringToFront()
            Case "Properties"
                UiMLSPropertyList1.BringToFront()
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

#Region "Event Handlers"

    ''' <summary>
    ''' Stores the layouts that SetLayout restored when the form opened.
    ''' </summary>
    Private Sub frmAgent_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UiMLSPropertyList1.SaveLayout()
        UiAgentDetail1.SaveLayout()
    End Sub

    Private Sub frmAgent_SelectionPage_Changed(ByVal Title As String) Handles MyBase.SelectionPage_Changed
        SelectionPage(Title)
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
    ''' When a host supplied Close_Click, the host decides how the form goes away; otherwise the
    ''' form closes itself.
    ''' </summary>
    Private Sub FormClose()
        If Not Close_Click Is Nothing Then
            Close_Click.Invoke(Me)
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' DeleteEntity_Click runs before the database delete, so the host is told even if the delete
    ''' then fails. On failure the form stays open and shows the error.
    ''' </summary>
    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Agent?", "Delete Confirm", _
        MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Try
                If Not DeleteEntity_Click Is Nothing Then DeleteEntity_Click.Invoke(Agent)
                Database.DeleteEntity(Agent)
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

    Private Sub itmFileOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileOpen.ItemClick
        UiFiles1.OpenFile()
    End Sub

    Private Sub itmFileSaveAs_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileSaveAs.ItemClick
        UiFiles1.SaveAs()
    End Sub

    Private Sub itmLocationAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLocationAdd.ItemClick
        UiAgentDetail1.AddArea()
    End Sub

    Private Sub itmLocationRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLocationRemove.ItemClick
        UiAgentDetail1.RemoveArea()
    End Sub

    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        ' A host handler takes over when one is set. Otherwise a blank agent form is opened inside
        ' a frmContainer, and the container's CloseForm is handed to the new form's CloseClick.
        If Not NewEntity_Click Is Nothing Then
            NewEntity_Click.Invoke(Me)
        Else
            Dim x As New frmAgent(New EntityClasses.AgentEntity)
            Dim f As New frmContainer(x)
            x.CloseClick = AddressOf f.CloseForm
            f.Text = "Agent"
            x.Show()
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

    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        ' Clear discards the unit of work and tracked removals before SetFields reloads a stored
        ' agent; for a new agent only the binding is redone.
        Clear()
        SetFields()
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

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Save()
    End Sub

    Private Sub UiCalls1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiCalls1.OpenNote_Click
        ' Forms opened from the calls panel join this form's MDI parent.
        frm.MdiParent = Me.MdiParent
        frm.Text = "Agent Call"
    End Sub

    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Agent Note"
    End Sub

    Private Sub itmPropertyDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyDelete.ItemClick
        UiMLSPropertyList1.RemoveProperty()
    End Sub

    Private Sub itmPropertyNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyNew.ItemClick
        UiMLSPropertyList1.NewEntity()
    End Sub

    Private Sub itmPropertyOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyOpen.ItemClick
        UiMLSPropertyList1.OpenEntity()
    End Sub

    Private Sub UiMLSPropertyList1_ShowEntity_Click(ByVal Entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles UiMLSPropertyList1.ShowEntity_Click
        ' Only new leads get the MLS property module name, so leads created from this panel are
        ' tagged that way and existing ones keep theirs.
        If Entity.IsNew Then
            With CType(Entity, PropertyleadEntity)
                .Module = PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.MLSProperty)
            End With
        End If
    End Sub

    Private Sub UiMLSPropertyList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiMLSPropertyList1.ShowForm
        frm.MdiParent = Me.MdiParent
        frm.Text = "MLS Property"
    End Sub

    Private Sub UiAgentDetail1_AreaAdded_Click(ByVal Area As EntityClasses.AreaEntity) Handles UiAgentDetail1.AreaAdded_Click
        ' Adding the link to both the area's and the agent's collections ties it to each. It is
        ' written at the next Save through the dirty Contactlocations loop.
        Dim c As New ContactlocationsEntity
        Area.Contactlocations.Add(c)
        Agent.Contactlocations.Add(c)
    End Sub

    ''' <summary>
    ''' Removes the first link whose Area equals the area's key, deleting it in the database at
    ''' once rather than waiting for Save. The link leaves Agent.Contactlocations even if that
    ''' delete fails, and the removal is recorded in ContactLocationTracker, so the next Save queues
    ''' a delete for it too.
    ''' </summary>
    Private Sub UiAgentDetail1_AreaRemoved_Click(ByVal Area As EntityClasses.AreaEntity) Handles UiAgentDetail1.AreaRemoved_Click
        For Each x As ContactlocationsEntity In Agent.Contactlocations
            If x.Area = Area.Areaid Then
                Try
                    Database.DeleteEntity(x)
                Catch ex As Exception
                    XtraMessageBox.Show(ex.ToString, "Error Removing Area.")
                End Try
                ' Exit Sub follows the removal at once, so the loop does not go on enumerating a
                ' collection that has just changed.
                Agent.Contactlocations.Remove(x)
                Exit Sub
            End If
        Next
    End Sub

    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        ' Selects Home, the page that SelectionPage pairs with UiAgentDetail1, before customizing
        ' that panel.
        RibbonControl.SelectedPage = rpgHome
        UiAgentDetail1.Customize()
    End Sub

    Private Sub itmPropertyImport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyImport.ItemClick
        UiMLSPropertyList1.Importing()
    End Sub

    Private Sub UiReminder1_NewReminder_Click(ByVal Reminder As EntityClasses.ReminderEntity) Handles UiReminder1.NewReminder_Click
        ' The new reminder is wrapped in a Contactreminder link on the agent. Save writes the link
        ' recursively, which also saves the reminder, since the reminder loop skips new reminders.
        Dim e As New EntityClasses.ContactreminderEntity
        e.Reminder_ = Reminder
        Agent.Contactreminder.Add(e)
    End Sub

#End Region

End Class
