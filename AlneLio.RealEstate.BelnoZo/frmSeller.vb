' Edits one seller record together with its notes, call log entries, attached files, reminders and
' property links, held as LLBLGen entity collections. The constructors fill the embedded controls
' from the entity and attach a removal tracker to each related collection, so that items removed
' in the UI can be deleted later. Save puts dirty related entities, tracked removals and the
' seller itself into one UnitOfWork2 and commits it through Database.SaveUnitOfWork. After a
' successful commit, Clear resets that unit of work and the trackers. Most ribbon handlers pass
' straight through to an embedded control, and hosting events give forms those controls open the
' same MDI parent.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.Builder
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.Windows.Forms

Public Class frmSeller

    Inherits frmDetail

#Region "Class Member Declarations"
    ''' <summary>
    ''' The seller being edited; every handler reads or writes this instance, and it must be
    ''' assigned before SetTrackers runs, because SetTrackers dereferences its collections.
    ''' </summary>
    Protected Seller As SellerEntity
    Private Tracker As New EntityCollection
    ''' <summary>
    ''' Each typed collection here becomes the RemovedEntitiesTracker of one Seller collection in
    ''' SetTrackers, so it collects entities removed from that collection; Save queues its contents
    ''' for deletion and Clear empties it.
    ''' </summary>
    Private PropertyOwnerTracker As New EntityCollection(Of PropertyownerEntity)
    Private ReminderContactTracker As New EntityCollection(Of ContactreminderEntity)
    Private ReminderTracker As New EntityCollection(Of ReminderEntity)
    Private NoteTracker As New EntityCollection(Of NoteEntity)
    Private FileTracker As New EntityCollection(Of FileEntity)
    Private CallTracker As New EntityCollection(Of CalllogEntity)
    Private PropertyTracker As New EntityCollection(Of PropertyleadEntity)
    ''' <summary>
    ''' Gathers the saves and deletes for one Save call; only Clear replaces it, so if a commit
    ''' throws, the queued work stays here and a later Save adds to it.
    ''' </summary>
    Private uow As New UnitOfWork2
    Private OpenProperty_Click As OpenProperty
    Private NewProperty_Click As NewProperty

#End Region
    Public Delegate Sub NewProperty(ByVal sender As Object)
    Public Delegate Sub OpenProperty(ByVal Propertylead As PropertyleadEntity)

    ''' <summary>
    ''' Starts a blank, unsaved seller; SetFields is not called, so the controls keep their designer
    ''' defaults until the user types.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Seller = New SellerEntity
        SetLayout()
        SetTrackers()

    End Sub

    ''' <summary>
    ''' Edits an existing or supplied seller: SetFields loads and shows its data, and then
    ''' SetTrackers hooks up removal tracking on its collections.
    ''' </summary>
    Public Sub New(ByVal value As SellerEntity)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Seller = value
        SetLayout()
        SetFields()
        SetTrackers()
    End Sub
    ''' <summary>
    ''' With a tracker assigned, LLBLGen moves any entity removed from the collection into that
    ''' tracker instead of just dropping it; this is how removals in the UI become deletes in Save.
    ''' </summary>
    Private Sub SetTrackers()
        Seller.Propertyowner.RemovedEntitiesTracker = PropertyOwnerTracker
        Seller.Contactreminder.RemovedEntitiesTracker = ReminderContactTracker
        Seller.File.RemovedEntitiesTracker = FileTracker
        Seller.Note.RemovedEntitiesTracker = NoteTracker
        Seller.Calllog.RemovedEntitiesTracker = CallTracker
        ' Removing a property lead from this many-to-many view puts the property lead itself into
        ' PropertyTracker, not just its owner link.
        Seller.PropertyleadCollectionViaPropertyowner.RemovedEntitiesTracker = PropertyTracker
        Seller.ReminderCollectionViaContactreminder.RemovedEntitiesTracker = ReminderTracker
    End Sub
    ''' <summary>
    ''' Restores the saved grid and layout state of two controls; frmSeller_FormClosing saves the
    ''' same two layouts.
    ''' </summary>
    Private Sub SetLayout()
        UiSellerInformation1.RestoreLayout()
        UiContactPropertyList1.RestoreLayout()
    End Sub
    ''' <summary>
    ''' A fresh UnitOfWork2 and empty trackers keep the next Save from re-saving entities that were
    ''' already committed or deleting rows a second time.
    ''' </summary>
    Private Sub Clear()
        uow = New UnitOfWork2
        NoteTracker.Clear()
        CallTracker.Clear()
        FileTracker.Clear()
        PropertyOwnerTracker.Clear()
        PropertyTracker.Clear()

        ReminderTracker.Clear()
        ReminderContactTracker.Clear()
    End Sub
    ''' <summary>
    ''' A new seller has nothing stored yet, so only a persisted seller is re-read through
    ''' SellerBuilder before the values are shown.
    ''' </summary>
    Protected Overrides Sub SetFields()
        If Seller.IsNew = False Then
            ' reset values from database
            SellerBuilder.GetSellerLeadData(Seller)
        End If

        'Other Information
        With UiSellerInformation1
            .FullName = Seller.Name
            .FirstName = Seller.Firstname
            .LastName = Seller.Lastname
            .Address = Seller.Address
            .City = Seller.City
            .State = Seller.State
            .Zip = Seller.Zip
            .Email = Seller.Email
            .Phone = Seller.Phone
            .Fax = Seller.Fax
            .Mobile = Seller.Mobile
            .WorkPhone = Seller.Workphone
            .LeadType = Seller.Leadtype
            .Status = Seller.Status
            .CallDate = Seller.Calldate
            .SellBy = Seller.Sellby
            .SellingReason = Seller.Sellingreason
            .Website = Seller.Website
            .ModuleType = Seller.Module
        End With
        'Call Information
        UiCalls1.Calls = Seller.Calllog
        UiFiles1.DocumentList = Seller.File
        UiNotes1.Notes = Seller.Note
        UiReminder1.ReminderList = Seller.ReminderCollectionViaContactreminder
        UiContactPropertyList1.Entities = Seller.PropertyleadCollectionViaPropertyowner
    End Sub

    'save the current seller
    Public Sub Save()
        ' The order matters: default the module, queue dirty children, queue tracked deletes, copy
        ' the form fields back, queue the seller, notify the caller, commit, then Clear.
        Try
            ' An empty module type is stored as the seller-lead module name; the value goes into
            ' the control, and the copy-back below then moves it to Seller.Module.
            If Me.UiSellerInformation1.ModuleType = "" Then
                Me.UiSellerInformation1.ModuleType = SellerModuleTypes.GetModuleName(SellerModuleTypes.SellerModules.SellerLead)
            End If

            ' The count check skips the loop when nothing changed; the True argument asks the unit
            ' of work to refetch each saved entity after the commit.
            If Seller.Note.DirtyEntities.Count > 0 Then
                Dim Note As NoteEntity
                For Each Note In Seller.Note
                    If Note.IsDirty Then
                        uow.AddForSave(Note, True)
                    End If
                Next
            End If
            If Seller.Calllog.DirtyEntities.Count > 0 Then
                Dim Calllog As CalllogEntity
                For Each Calllog In Seller.Calllog
                    If Calllog.IsDirty Then
                        uow.AddForSave(Calllog, True)
                    End If
                Next
            End If
            If Seller.File.DirtyEntities.Count > 0 Then
                Dim File As FileEntity
                For Each File In Seller.File
                    If File.IsDirty Then
                        uow.AddForSave(File, True)
                    End If
                Next
            End If
            ' The four-argument overload saves each owner link recursively, so dirty entities
            ' reachable from it, such as a property lead linked in AddProperty, are saved with it.
            If Seller.Propertyowner.DirtyEntities.Count > 0 Then
                Dim PropertyOwner As PropertyownerEntity
                For Each PropertyOwner In Seller.Propertyowner
                    If PropertyOwner.IsDirty Then
                        uow.AddForSave(PropertyOwner, Nothing, True, True)
                    End If
                Next
            End If
            ' Only reminders that already exist are queued directly; a new reminder reaches the
            ' database through the recursive save of its ContactreminderEntity just below.
            For Each r As ReminderEntity In Seller.ReminderCollectionViaContactreminder.DirtyEntities
                If Not r.IsNew Then uow.AddForSave(r, True)
            Next
            ' Contactreminder links are saved recursively, so the ReminderEntity attached in
            ' UiReminder1_NewReminder_Click is written together with its link row.
            If Seller.Contactreminder.DirtyEntities.Count > 0 Then
                Dim reminder As ContactreminderEntity
                For Each reminder In Seller.Contactreminder
                    If reminder.IsDirty Then
                        uow.AddForSave(reminder, Nothing, True, True)
                    End If
                Next
            End If
            ' Each tracker holds the entities removed since the last Clear; link trackers are
            ' queued before the trackers of the entities they point to.
            If ReminderContactTracker.Count > 0 Then
                uow.AddCollectionForDelete(ReminderContactTracker)
            End If
            If ReminderTracker.Count > 0 Then
                uow.AddCollectionForDelete(ReminderTracker)
            End If
            If PropertyOwnerTracker.Count > 0 Then
                uow.AddCollectionForDelete(PropertyOwnerTracker)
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
            ' These are property leads removed through PropertyleadCollectionViaPropertyowner, so
            ' the leads themselves are deleted.
            If PropertyTracker.Count > 0 Then
                uow.AddCollectionForDelete(PropertyTracker)
            End If

            ' see what has changed
            'person/business information
            With UiSellerInformation1
                Seller.Name = .FullName
                Seller.Firstname = .FirstName
                Seller.Lastname = .LastName
                Seller.Address = .Address
                Seller.City = .City
                Seller.State = .State
                Seller.Zip = .Zip
                Seller.Email = .Email
                Seller.Phone = .Phone
                Seller.Fax = .Fax
                Seller.Mobile = .Mobile
                Seller.Workphone = .WorkPhone
                Seller.Leadtype = .LeadType
                Seller.Status = .Status
                Seller.Calldate = .CallDate
                Seller.Sellby = .SellBy
                Seller.Sellingreason = .SellingReason
                Seller.Website = .Website
                Seller.Module = .ModuleType
            End With

            ' Saved recursively, so dirty entities reachable from the seller are included even if
            ' they were not queued above.
            If Seller.IsDirty Then
                uow.AddForSave(Seller, Nothing, True, True)
            End If

            ' The inherited callback runs before the commit, so it fires even when SaveUnitOfWork
            ' then throws.
            If SaveEntity_Click IsNot Nothing Then
                SaveEntity_Click.Invoke(Seller)
            End If

            ' Clear is reached only after the commit returns; on an exception the message box is
            ' shown and all queued work and trackers stay as they were.
            Database.SaveUnitOfWork(uow)
            Clear()
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Seller Was Not Saved")
        End Try
    End Sub

    ''' <summary>
    ''' Saves the layouts restored by SetLayout, so column and layout changes carry over to the next
    ''' seller form.
    ''' </summary>
    Private Sub frmSeller_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UiSellerInformation1.SaveLayout()
        UiContactPropertyList1.SaveLayout()
    End Sub

    Private Sub frmSeller_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        SelectionPage(Title)
    End Sub

    ''' <summary>
    ''' The case is chosen from the selected ribbon page's caption, not the Title argument; a
    ''' caption not listed here leaves the current control in front.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)
        Select Case RibbonControl.SelectedPage.Text
            Case "Home"
                UiSellerInformation1.BringToFront()
            Case "Calls"
                UiCalls1.BringToFront()
            Case "Attached Files"
                UiFiles1.BringToFront()
            Case "Notes"
                UiNotes1.BringToFront()
            Case "Reminders"
                UiReminder1.BringToFront()
            Case "Properties"
                UiContactPropertyList1.BringToFront()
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
    ''' A host that set Close_Click, such as the frmContainer wired up in itmNew_ItemClick, decides
    ''' how the form closes; without one the form closes itself.
    ''' </summary>
    Protected Overridable Sub FormClose()
        If Close_Click Is Nothing Then
            Me.Close()
        Else
            Close_Click.Invoke(Me)
        End If
    End Sub

    ''' <summary>
    ''' The delete callback runs before the database delete, so if DeleteEntity throws, the callback
    ''' has already fired and the form stays open.
    ''' </summary>
    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Seller?", "Delete Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Try
                If DeleteEntity_Click IsNot Nothing Then
                    DeleteEntity_Click.Invoke(Seller)
                End If
                Database.DeleteEntity(Seller)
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
    ''' A NewEntity_Click handler replaces the default behaviour completely; otherwise a new blank
    ''' seller form is wrapped in an frmContainer whose CloseForm handles its closing.
    ''' </summary>
    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        If NewEntity_Click IsNot Nothing Then
            NewEntity_Click.Invoke(Me)
            Exit Sub
        End If
        Dim frm As New frmSeller(New SellerEntity)
        Dim fc As New frmContainer(frm)
        frm.CloseClick = New frmDetail.CloseForm(AddressOf fc.CloseForm)
        fc.Text = "Seller"
        frm.Show()
        ' Clears only the local variable; the form shown above stays open.
        frm = Nothing
    End Sub

    Private Sub itmNoteDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteDelete.ItemClick
        UiNotes1.Delete()
    End Sub

    Private Sub itmNoteNew_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteNew.ItemClick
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
    ''' Clear discards queued work and tracked removals before SetFields reloads, so unsaved
    ''' deletions are dropped and the tracked entities will not be deleted.
    ''' </summary>
    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        Clear()
        SetFields()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Save()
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

    ''' <summary>
    ''' A new reminder gets a ContactreminderEntity link that joins the seller's collection; Save
    ''' then stores both the link and the reminder through the recursive save.
    ''' </summary>
    Private Sub UiReminder1_NewReminder_Click(ByVal Reminder As ReminderEntity) Handles UiReminder1.NewReminder_Click
        Dim cr As New ContactreminderEntity
        cr.Reminder_ = Reminder
        Seller.Contactreminder.Add(cr)
    End Sub

    ''' <summary>
    ''' Opened call forms join this form's MDI parent and get a seller caption.
    ''' </summary>
    Private Sub UiCalls1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiCalls1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Seller Call"
    End Sub

    ''' <summary>
    ''' Opened note forms join this form's MDI parent and get a seller caption.
    ''' </summary>
    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Seller Note"
    End Sub

    Private Sub itmPropertyAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyAdd.ItemClick
        UiContactPropertyList1.AddProperty(PropertyModuleTypes.Modules.PropertyLead)
    End Sub

    Private Sub itmPropertyDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyDelete.ItemClick
        UiContactPropertyList1.DeleteEntities()
    End Sub

    Private Sub itmPropertyNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyNew.ItemClick
        UiContactPropertyList1.NewEntity()
    End Sub

    Private Sub itmPropertyOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyOpen.ItemClick
        UiContactPropertyList1.OpenEntity()
    End Sub

    Private Sub itmPropertyRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyRemove.ItemClick
        UiContactPropertyList1.RemoveProperty()
    End Sub

    ''' <summary>
    ''' The IEntity2 is converted to PropertyleadEntity when it is passed on; an item of any other
    ''' entity type throws InvalidCastException here.
    ''' </summary>
    Private Sub UiContactPropertyList1_Delete_Click(ByVal item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles UiContactPropertyList1.Delete_Click
        RemoveContactProperty(item)
    End Sub
    ''' <summary>
    ''' Removes the first owner link whose Propertyid matches; PropertyOwnerTracker then queues that
    ''' link for deletion, while the property lead itself is kept.
    ''' </summary>
    Private Sub RemoveContactProperty(ByVal item As PropertyleadEntity)
        With item
            Dim pOwner As PropertyownerEntity
            For Each pOwner In Seller.Propertyowner
                If pOwner.Propertyid = .Propertyid Then
                    Seller.Propertyowner.Remove(pOwner)
                    Exit For
                End If
            Next
        End With
    End Sub
    Private Sub UiContactPropertyList1_Property_Added(ByVal item As PropertyleadEntity) Handles UiContactPropertyList1.Property_Added
        AddProperty(item)
    End Sub
    ''' <summary>
    ''' Adding the same property twice is ignored, because a match on Propertyid returns before a
    ''' second owner link is created.
    ''' </summary>
    Private Sub AddProperty(ByVal PropertyLead As PropertyleadEntity)
        ' make sure the property wasn't added previously
        Dim pOwner As PropertyownerEntity
        For Each pOwner In Seller.Propertyowner
            If pOwner.Propertyid = PropertyLead.Propertyid Then
                Exit Sub
            End If
        Next
        ' add an owner for the property
        pOwner = New PropertyownerEntity
        ' Adding the one new link to both the property lead's and the seller's collections relates
        ' it to both sides, and Save's recursive owner save then writes it.
        PropertyLead.Propertyowner.Add(pOwner)
        Seller.Propertyowner.Add(pOwner)
        ' The audit fields take the current time and the current user, and the same user ID is
        ' stored as both creator and updater.
        pOwner.Updatetimestamp = Date.Now
        pOwner.Updateuser = CurrentUser.GetCurrentUser.UserID
        pOwner.Createuser = CurrentUser.GetCurrentUser.UserID
    End Sub

    ''' <summary>
    ''' Works the same as RemoveContactProperty: it drops one matching owner link and keeps the
    ''' property lead.
    ''' </summary>
    Private Sub UiContactPropertyList1_Property_Remove(ByVal item As PropertyleadEntity) Handles UiContactPropertyList1.Property_Remove
        With item
            Dim pOwner As PropertyownerEntity
            For Each pOwner In Seller.Propertyowner
                If pOwner.Propertyid = .Propertyid Then
                    Seller.Propertyowner.Remove(pOwner)
                    Exit For
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Property forms opened from the list join this form's MDI parent.
    ''' </summary>
    Private Sub UiContactPropertyList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiContactPropertyList1.ShowForm
        frm.MdiParent = Me.MdiParent
        frm.Text = "Property"
    End Sub

    ''' <summary>
    ''' The ribbon switches to the Home page before customizing starts, which is the page
    ''' SelectionPage pairs with the seller information control.
    ''' </summary>
    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        RibbonControl.SelectedPage = rpgHome

        UiSellerInformation1.Customize()

    End Sub


End Class
