' Edits a foreclosure seller and its related calls, files, notes, reminders and owned properties
' in a ribbon form, and writes every change in one LLBLGen UnitOfWork2. A constructor binds the
' seller to the panels through SetFields and attaches the removal trackers. Child panels and
' ribbon handlers then change the seller's related collections, and the trackers collect any
' entity removed from them. Save queues dirty entities for saving and tracked removals for
' deleting, copies the header fields back onto the seller, commits everything together, and then
' resets the pending state with Clear.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.EntityClasses
Imports DevExpress.XtraScheduler
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.Builder
Public Class frmForeclosureSeller

#Region "Members"
    ''' <summary>
    ''' The seller being edited. The parameterless constructor gives it a new SellerEntity, so it is
    ''' never Nothing when SetTrackers, SetFields or Save run.
    ''' </summary>
    Protected Seller As SellerEntity
    Private Tracker As New EntityCollection
    ''' <summary>
    ''' Each typed tracker below is attached to one seller collection in SetTrackers. Entities
    ''' removed from that collection build up here until Save queues them for deletion and Clear
    ''' empties them.
    ''' </summary>
    Private PropertyOwnerTracker As New EntityCollection(Of PropertyownerEntity)
    Private ReminderContactTracker As New EntityCollection(Of ContactreminderEntity)
    Private ReminderTracker As New EntityCollection(Of ReminderEntity)
    Private NoteTracker As New EntityCollection(Of NoteEntity)
    Private FileTracker As New EntityCollection(Of FileEntity)
    Private CallTracker As New EntityCollection(Of CalllogEntity)
    Private PropertyTracker As New EntityCollection(Of PropertyleadEntity)
    ''' <summary>
    ''' Pending work for the next commit. Save adds to it and Clear replaces it with a fresh
    ''' instance after a successful save or a refresh.
    ''' </summary>
    Private uow As New UnitOfWork2
#End Region

#Region "Constructor"

    ''' <summary>
    ''' Used for a new seller. SetFields is not called, so the panels keep their designer defaults
    ''' and no lead data is fetched for a seller that has no database row yet.
    ''' </summary>
    Sub New()
        InitializeComponent()
        Seller = New SellerEntity
        SetLayout()
        SetTrackers()
    End Sub

    ''' <summary>
    ''' Used for an existing or caller-built seller. SetFields binds it before SetTrackers, so
    ''' removals are tracked only for edits made after the form opens.
    ''' </summary>
    Sub New(ByVal value As SellerEntity)
        InitializeComponent()
        Seller = value
        SetLayout()
        SetFields()
        SetTrackers()
    End Sub

    ''' <summary>
    ''' Setting RemovedEntitiesTracker makes LLBLGen add every entity removed from a collection to
    ''' the given tracker. Save depends on this to find deletions, because a removed entity is no
    ''' longer in the collection it scans.
    ''' </summary>
    Private Sub SetTrackers()
        Seller.Propertyowner.RemovedEntitiesTracker = PropertyOwnerTracker
        Seller.Contactreminder.RemovedEntitiesTracker = ReminderContactTracker
        Seller.File.RemovedEntitiesTracker = FileTracker
        Seller.Note.RemovedEntitiesTracker = NoteTracker
        Seller.Calllog.RemovedEntitiesTracker = CallTracker
        Seller.PropertyleadCollectionViaPropertyowner.RemovedEntitiesTracker = PropertyTracker
        Seller.ReminderCollectionViaContactreminder.RemovedEntitiesTracker = ReminderTracker
    End Sub

    Private Sub SetLayout()
        UiSellerInformation1.RestoreLayout()
        UiContactPropertyList1.RestoreLayout()
    End Sub

    ''' <summary>
    ''' The trackers are emptied in place rather than replaced, because the seller's collections
    ''' still point to these same objects from SetTrackers. New instances would stop removals from
    ''' being recorded.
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

#End Region

    ''' <summary>
    ''' For a seller that is not new, the seller is first passed to SellerBuilder.GetSellerLeadData,
    ''' then its header fields are copied into the information panel. Its related collections are
    ''' handed to the matching panels, and Save later reads pending changes from those same Seller
    ''' collections.
    ''' </summary>
    Protected Overrides Sub SetFields()

        If Seller.IsNew = False Then
            SellerBuilder.GetSellerLeadData(Seller)
        End If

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

        UiCalls1.Calls = Seller.Calllog
        UiFiles1.DocumentList = Seller.File
        UiNotes1.Notes = Seller.Note
        UiReminder1.ReminderList = Seller.ReminderCollectionViaContactreminder
        UiContactPropertyList1.Entities = Seller.PropertyleadCollectionViaPropertyowner
    End Sub

    Public Sub Save()
        Dim noteItem As NoteEntity
        Dim callItem As CalllogEntity
        Dim fileItem As FileEntity
        Dim ownerItem As PropertyownerEntity
        Dim reminderItem As ContactreminderEntity
        Try

            ' A blank module is defaulted to the Foreclosure module name on the panel, before the
            ' panel values are copied onto Seller.Module further down. Moving this after that copy
            ' would save a blank module.
            If UiSellerInformation1.ModuleType = "" Then
                UiSellerInformation1.ModuleType = SellerModuleTypes.GetModuleName(SellerModuleTypes.SellerModules.Foreclosure)
            End If

            ' The DirtyEntities count only guards the loop. The loop then walks the full
            ' collection and queues each item whose IsDirty is set, with the second argument
            ' asking for a refetch after saving.
            If Seller.Note.DirtyEntities.Count > 0 Then
                For Each noteItem In Seller.Note
                    If noteItem.IsDirty = True Then
                        uow.AddForSave(noteItem, True)
                    End If
                Next
                noteItem = Nothing
            End If

            If Seller.Calllog.DirtyEntities.Count > 0 Then
                For Each callItem In Seller.Calllog
                    If callItem.IsDirty = True Then
                        uow.AddForSave(callItem, True)
                    End If
                Next
                callItem = Nothing
            End If

            If Seller.File.DirtyEntities.Count > 0 Then
                For Each fileItem In Seller.File
                    If fileItem.IsDirty = True Then
                        uow.AddForSave(fileItem, True)
                    End If
                Next
                fileItem = Nothing
            End If

            If Seller.Propertyowner.DirtyEntities.Count > 0 Then
                For Each ownerItem In Seller.Propertyowner
                    If ownerItem.IsDirty = True Then
                        ' Property owners use the four-argument overload, with no restriction and
                        ' with both refetch and recursive save switched on. This lets the owner's
                        ' related entities, such as a property lead attached in AddProperty, be
                        ' saved with it.
                        uow.AddForSave(ownerItem, Nothing, True, True)
                    End If
                Next
                ownerItem = Nothing
            End If

            ' Only reminders that already exist are queued here. New reminders are reached through
            ' the recursive save of the Contactreminder that references them, which
            ' UiReminder1_NewReminder_Click creates.
            For Each r As ReminderEntity In Seller.ReminderCollectionViaContactreminder.DirtyEntities
                If Not r.IsNew Then uow.AddForSave(r, True)
            Next
            If Seller.Contactreminder.DirtyEntities.Count > 0 Then
                For Each reminderItem In Seller.Contactreminder
                    If reminderItem.IsDirty = True Then
                        uow.AddForSave(reminderItem, Nothing, True, True)
                    End If
                Next

            End If


            ' Each tracker is queued for deletion only when it holds entities. For example,
            ' removing two notes leaves NoteTracker.Count at 2, and both notes are deleted in the
            ' same commit as the saves.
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

            If PropertyTracker.Count > 0 Then
                uow.AddCollectionForDelete(PropertyTracker)
            End If

            ' This copies the panel values back onto the seller and mirrors SetFields field for
            ' field. A field added to one method needs the same line in the other, or it will not
            ' round-trip.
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

            ' The seller itself is queued only when the copy-back or earlier edits left it dirty.
            ' Child saves and deletes queued above are committed even when the seller header is
            ' unchanged.
            If Seller.IsDirty = True Then
                uow.AddForSave(Seller, Nothing, True, True)
            End If

            ' The caller's save delegate receives the seller after its fields are updated but
            ' before the commit, so it sees values that are not yet in the database.
            If SaveEntity_Click IsNot Nothing Then
                SaveEntity_Click.Invoke(Seller)
            End If

            ' The commit runs before Clear, so the queued work and trackers are reset only once
            ' SaveUnitOfWork returns without throwing.
            Database.SaveUnitOfWork(uow)
            Clear()
        Catch ex As Exception
            ' On any exception the full text is shown and Clear is skipped. The unit of work and
            ' trackers keep their queued contents until the next Save or Refresh.
            XtraMessageBox.Show(ex.ToString(), "Seller Was Not Saved")
        End Try
    End Sub

#Region "UI Events"

    ''' <summary>
    ''' Saves the grid layouts that the constructors restored through SetLayout, so column
    ''' arrangements carry over to the next form opened.
    ''' </summary>
    Private Sub frmSeller_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UiSellerInformation1.SaveLayout()
        UiContactPropertyList1.SaveLayout()
    End Sub

#End Region

    Private Sub frmSeller_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        SelectionPage(Title)
    End Sub

    ''' <summary>
    ''' The selected ribbon page's caption decides which panel is brought to the front. A caption
    ''' not listed here leaves the current panel visible, and a renamed ribbon page must be renamed
    ''' here too.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)
        Dim item As String = RibbonControl.SelectedPage.Text

        If item = "Home" Then
            UiSellerInformation1.BringToFront()
        ElseIf item = "Calls" Then
            UiCalls1.BringToFront()
        ElseIf item = "Attached Files" Then
            UiFiles1.BringToFront()
        ElseIf item = "Notes" Then
            UiNotes1.BringToFront()
        ElseIf item = "Reminders" Then
            UiReminder1.BringToFront()
        ElseIf item = "Properties" Then
            UiContactPropertyList1.BringToFront()
        End If

    End Sub

#Region "Call Ui Events"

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

    Private Sub itmClose_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        FormClose()
    End Sub

    ''' <summary>
    ''' When a host has supplied Close_Click, closing is handed to it with this form as the
    ''' argument. Otherwise the form closes itself.
    ''' </summary>
    Protected Overridable Sub FormClose()
        If Close_Click Is Nothing Then
            Me.Close()
        Else

            Close_Click.Invoke(Me)
        End If
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        ' Only a Yes answer deletes. The caller's delete delegate runs before the database delete,
        ' and the form closes only if neither call throws. On an error the message is shown and
        ' the form stays open.
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Seller?", "Delete Confirm", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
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

#Region "File Ui Events"

    Private Sub itmFileDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileDelete.ItemClick
        UiFiles1.DeleteSelected()
    End Sub

    Private Sub itmFileNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileNew.ItemClick
        UiFiles1.NewFile()
    End Sub

#End Region

    Private Sub itmFileOpenContent_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileOpenContent.ItemClick
        UiFiles1.OpenFile()
    End Sub

    Private Sub itmFileSaveAs_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileSaveAs.ItemClick
        UiFiles1.SaveAs()
    End Sub

    ''' <summary>
    ''' Without a NewEntity_Click handler, a blank frmSeller is opened inside a new frmContainer,
    ''' and its CloseClick is pointed at the container so closing it closes the wrapper.
    ''' </summary>
    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        If NewEntity_Click Is Nothing Then
            Dim frm As New frmSeller(New SellerEntity)
            Dim cont As New frmContainer(frm)
            frm.CloseClick = AddressOf cont.CloseForm
            cont.Text = "Seller"
            frm.Show()
            frm = Nothing
        Else
            NewEntity_Click.Invoke(Me)
        End If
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

    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        ' Refresh re-reads and rebinds, then drops the unit of work and removal trackers built
        ' since the last save.
        SetFields()
        Clear()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Save()
    End Sub

#Region "Reminder Ui Events"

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
    ''' A new reminder from the calendar is wrapped in a ContactreminderEntity and added to the
    ''' seller. This link is what lets Save reach the new reminder.
    ''' </summary>
    Private Sub UiReminder1_NewReminder_Click(ByVal Reminder As AlneLio.RealEstate.Data.EntityClasses.ReminderEntity) Handles UiReminder1.NewReminder_Click
        Dim contr As New ContactreminderEntity
        contr.Reminder_ = Reminder
        Seller.Contactreminder.Add(contr)
        contr = Nothing
    End Sub

#End Region

    ''' <summary>
    ''' Forms opened from the calls panel join this form's MDI parent instead of floating, and take
    ''' a seller-specific caption.
    ''' </summary>
    Private Sub UiCalls1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiCalls1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Seller Call"
    End Sub

    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Seller Note"
    End Sub

#Region "Property Ui Events"

    Private Sub itmPropertyAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyAdd.ItemClick
        UiContactPropertyList1.AddProperty(PropertyModuleTypes.Modules.ForeclosureProperty)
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

    Private Sub UiContactPropertyList1_Delete_Click(ByVal item As IEntity2) Handles UiContactPropertyList1.Delete_Click
        RemoveContactProperty(CType(item, PropertyleadEntity))
    End Sub
    ''' <summary>
    ''' Only the first owner row with the same Propertyid is removed, and the method returns at once
    ''' because removing during For Each would break the enumeration. The removed row goes to
    ''' PropertyOwnerTracker and is deleted at the next Save.
    ''' </summary>
    Private Sub RemoveContactProperty(ByVal item As PropertyleadEntity)
        For Each PropertyList In Seller.Propertyowner
            If PropertyList.Propertyid = item.Propertyid Then
                Seller.Propertyowner.Remove(PropertyList)
                Return
            End If
        Next
    End Sub

    Private Sub UiContactPropertyList1_Property_Added(ByVal item As AlneLio.RealEstate.Data.EntityClasses.PropertyleadEntity) Handles UiContactPropertyList1.Property_Added
        AddProperty(item)
    End Sub
    Private Sub AddProperty(ByVal PropertyLead As PropertyleadEntity)

        ' A property already owned by this seller is skipped. For example, if an owner row with
        ' Propertyid 42 exists, adding lead 42 again creates nothing.
        For Each PropertyList In Seller.Propertyowner
            If PropertyList.Propertyid = PropertyLead.Propertyid Then
                Return
            End If
        Next
        ' The new owner row is added to both the lead's and the seller's Propertyowner
        ' collections, which links it on both sides. The audit fields take the current time and
        ' user ID, and it is saved recursively by Save.
        Dim Owner As New PropertyownerEntity
        PropertyLead.Propertyowner.Add(Owner)
        Seller.Propertyowner.Add(Owner)
        Owner.Updatetimestamp = Date.Now
        Owner.Updateuser = CurrentUser.GetCurrentUser.UserID
        Owner.Createuser = CurrentUser.GetCurrentUser.UserID
        Owner = Nothing
        PropertyLead = Nothing
    End Sub

    ''' <summary>
    ''' Unlinking a property works like RemoveContactProperty. It drops only the owner row that
    ''' links the property to this seller, which PropertyOwnerTracker then records for deletion.
    ''' </summary>
    Private Sub UiContactPropertyList1_Property_Remove(ByVal item As PropertyleadEntity) Handles UiContactPropertyList1.Property_Remove
        For Each PropertyItem In Seller.Propertyowner
            If PropertyItem.Propertyid = item.Propertyid Then
                Seller.Propertyowner.Remove(PropertyItem)
                Return
            End If
        Next
    End Sub

    ''' <summary>
    ''' Property forms opened from the list share this form's MDI parent and are titled "Property".
    ''' </summary>
    Private Sub UiContactPropertyList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiContactPropertyList1.ShowForm
        frm.MdiParent = Me.MdiParent
        frm.Text = "Property"
    End Sub
#End Region

#Region "Events"

    Public Delegate Sub NewProperty(ByVal sender As Object)
    Public Delegate Sub OpenProperty(ByVal Propertylead As PropertyleadEntity)

    Private OpenProperty_Click As OpenProperty
    Private NewProperty_Click As NewProperty

#End Region

End Class
