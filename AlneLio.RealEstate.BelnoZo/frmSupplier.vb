' Edits one supplier record in a ribbon detail form: the supplier's own fields plus its linked
' locations, notes, call log, attached files, reminders and material links. A constructor binds
' the entity's collections to the panel controls through SetFields and then attaches removal
' trackers, so rows the panels take out of those collections are kept for deletion. Save copies
' the panel fields back, queues dirty children, tracked removals and the supplier itself into one
' UnitOfWork2, and commits it through Database.SaveUnitOfWork. Clear then resets the queue and
' trackers. Ribbon item handlers mostly forward to the panels, and panel events create the join
' rows that link new areas, materials and reminders to the supplier.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.ElementCreator
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.DaoClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.Company.Data


Imports SD.LLBLGen.Pro.ORMSupportClasses

Public Class frmSupplier
    Inherits frmDetail

    ''' <summary>
    ''' The entity being edited. The panels hold references to its collections, so edits made in a
    ''' panel change this object graph directly, and Save persists it.
    ''' </summary>
    Private Supplier As SupplierEntity

    ''' <summary>
    ''' Once SetTrackers has run, each tracker collects the entities removed from the matching
    ''' Supplier collection. Save queues each non-empty tracker for deletion, and Clear empties
    ''' them. MaterialTracker follows the material collection reached through the link rows, so its
    ''' contents delete Material rows themselves, not only the links.
    ''' </summary>
    Private ReminderContactTracker As New EntityCollection(Of ContactreminderEntity)
    Private ContactLocationTracker As New EntityCollection(Of ContactlocationsEntity)
    Private ReminderTracker As New EntityCollection(Of ReminderEntity)
    Private NoteTracker As New EntityCollection(Of NoteEntity)
    Private FileTracker As New EntityCollection(Of FileEntity)
    Private CallTracker As New EntityCollection(Of CalllogEntity)
    Private MaterialTracker As New EntityCollection(Of MaterialEntity)
    Private SupplierMaterialTracker As New EntityCollection(Of SuppliermaterialEntity)

    ''' <summary>
    ''' Reused across Save calls until Clear or a failed Save replaces it with a fresh unit. Nothing
    ''' queued here reaches the database until SaveUnitOfWork commits it.
    ''' </summary>
    Private uow As New UnitOfWork2

    ''' <summary>
    ''' Skips SetFields, so the panels keep their designer state and are not bound to the new
    ''' entity's collections. itmNew_ItemClick uses the other constructor with a fresh entity
    ''' instead.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Supplier = New SupplierEntity
        SetLayout()
        SetTrackers()
    End Sub
    ''' <summary>
    ''' SetTrackers runs last, so the trackers attach to the collections as they stand after
    ''' SetFields has loaded an existing supplier.
    ''' </summary>
    Public Sub New(ByVal value As SupplierEntity)
        MyBase.New()
        InitializeComponent()

        Supplier = value

        SetLayout()
        SetFields()
        SetTrackers()

    End Sub

#Region " Event Handler Setup "


    ''' <summary>
    ''' Assigning RemovedEntitiesTracker makes a later Remove on that collection, whether from a
    ''' panel or from UiSupplierDetail1_AreaRemoved_Click, add the entity to the tracker instead of
    ''' simply dropping it.
    ''' </summary>
    Private Sub SetTrackers()
        Supplier.Contactlocations.RemovedEntitiesTracker = ContactLocationTracker
        Supplier.File.RemovedEntitiesTracker = FileTracker
        Supplier.Note.RemovedEntitiesTracker = NoteTracker
        Supplier.Calllog.RemovedEntitiesTracker = CallTracker
        Supplier.ReminderCollectionViaContactreminder.RemovedEntitiesTracker = ReminderTracker
        Supplier.Contactreminder.RemovedEntitiesTracker = ReminderContactTracker
        Supplier.MaterialCollectionViaSuppliermaterial.RemovedEntitiesTracker = MaterialTracker
        Supplier.Suppliermaterial.RemovedEntitiesTracker = SupplierMaterialTracker
  
    End Sub
#End Region


#Region " Initialization Interface "

    ''' <summary>
    ''' Restores the panels' saved layout. It is paired with SaveLayout in frmSupplier_FormClosing.
    ''' </summary>
    Private Sub SetLayout()
        UiSupplierDetail1.RestoreLayout()
        UiSupplierMaterialList1.RestoreLayout()
    End Sub

    ''' <summary>
    ''' Called after each Save and before each Refresh. A fresh UnitOfWork2 keeps committed actions
    ''' from being replayed. Emptying the trackers stops rows that were already deleted from being
    ''' queued again; on Refresh it also forgets any removals not yet saved.
    ''' </summary>
    Private Sub Clear()


        uow = New UnitOfWork2

        NoteTracker.Clear()
        CallTracker.Clear()
        FileTracker.Clear()
        MaterialTracker.Clear()
        SupplierMaterialTracker.Clear()
        ContactLocationTracker.Clear()
        ReminderTracker.Clear()
        ReminderContactTracker.Clear()
    End Sub
    ''' <summary>
    ''' For a supplier that is not new, SupplierBuilder.GetSupplierData works on this same entity
    ''' before the panels read it, while a new supplier is shown as it is. The list panels receive
    ''' the collections themselves, not copies of their contents.
    ''' </summary>
    Protected Overrides Sub SetFields()
        If Supplier.IsNew = False Then
            SupplierBuilder.GetSupplierData(Supplier)
        End If

        With UiSupplierDetail1
            .Company = Supplier.Companyname
            .Name = Supplier.Name
            .FirstName = Supplier.Firstname
            .LastName = Supplier.Lastname
            .Address = Supplier.Address
            .City = Supplier.City
            .State = Supplier.State
            .Zip = Supplier.Zip
            .Phone = Supplier.Phone
            .Fax = Supplier.Fax
            .Mobile = Supplier.Mobile
            .WorkPhone = Supplier.Workphone
            .Email = Supplier.Email
            .Website = Supplier.Website

            ' The areas come from the collection reached through the location rows. The panel
            ' changes them only through the AreaAdded_Click and AreaRemoved_Click events handled
            ' below.
            .Area = Supplier.AreaCollectionViaContactlocations
        End With
        UiFiles1.DocumentList = Supplier.File
        UiSupplierMaterialList1.Entities = Supplier.Suppliermaterial
        UiReminder1.ReminderList = Supplier.ReminderCollectionViaContactreminder
    End Sub

    ''' <summary>
    ''' Queues work in this order: dirty children, tracked removals, panel fields, then the
    ''' supplier. It then calls the host callback, commits, and resets.
    ''' </summary>
    Public Sub Save()



        Try

            ' The count check skips the loop when nothing changed, and the loop still tests
            ' IsDirty on each item. The four-argument AddForSave passes no restriction, refetches
            ' after saving and recurses, so related dirty entities such as the linked Area are
            ' saved as well.
            If Supplier.Contactlocations.DirtyEntities.Count > 0 Then
                For Each Location As ContactlocationsEntity In Supplier.Contactlocations
                    If Location.IsDirty = True Then
                        uow.AddForSave(Location, Nothing, True, True)
                    End If
                Next
            End If

            If Supplier.Note.DirtyEntities.Count > 0 Then
                For Each Note As NoteEntity In Supplier.Note
                    If Note.IsDirty = True Then
                        ' The two-argument form only asks for a refetch and does not recurse,
                        ' unlike the calls for locations, contact reminders and material links.
                        uow.AddForSave(Note, True)
                    End If
                Next
            End If

            If Supplier.Calllog.DirtyEntities.Count > 0 Then
                For Each Call_ As CalllogEntity In Supplier.Calllog
                    If Call_.IsDirty Then
                        uow.AddForSave(Call_, True)
                    End If
                Next
            End If

            If Supplier.File.DirtyEntities.Count > 0 Then
                For Each File As FileEntity In Supplier.File
                    If File.IsDirty Then
                        uow.AddForSave(File, True)
                    End If
                Next
            End If

            ' New reminders are skipped here. They reach the database through the recursive save
            ' of the Contactreminder row that references them, which UiReminder1_NewReminder_Click
            ' creates.
            For Each r As ReminderEntity In Supplier.ReminderCollectionViaContactreminder.DirtyEntities
                If Not r.IsNew Then uow.AddForSave(r, True)
            Next
            If Supplier.Contactreminder.DirtyEntities.Count > 0 Then
                For Each Reminder As ContactreminderEntity In Supplier.Contactreminder
                    If Reminder.IsDirty Then
                        uow.AddForSave(Reminder, Nothing, True, True)
                    End If
                Next
            End If

            If Supplier.Suppliermaterial.DirtyEntities.Count > 0 Then
                For Each SupplierMaterial As SuppliermaterialEntity In Supplier.Suppliermaterial
                    If SupplierMaterial.IsDirty Then
                        uow.AddForSave(SupplierMaterial, Nothing, True, True)
                    End If
                Next
            End If


            ' Each tracker is queued as a whole collection. An empty tracker is left out of the
            ' unit.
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

            If SupplierMaterialTracker.Count > 0 Then
                uow.AddCollectionForDelete(SupplierMaterialTracker)
            End If

            If MaterialTracker.Count > 0 Then
                uow.AddCollectionForDelete(MaterialTracker)
            End If

            If ContactLocationTracker.Count > 0 Then
                uow.AddCollectionForDelete(ContactLocationTracker)
            End If

            ' The panel values are written back only at this point, so the IsDirty test below sees
            ' them. For example, changing only the phone in the panel sets Phone, IsDirty becomes
            ' True, and the supplier is queued. If only child rows changed, the supplier itself is
            ' not queued.
            With UiSupplierDetail1

                Supplier.Companyname = .Company
                Supplier.Name = .Name
                Supplier.Firstname = .FirstName
                Supplier.Lastname = .LastName
                Supplier.Address = .Address
                Supplier.City = .City
                Supplier.State = .State
                Supplier.Zip = .Zip
                Supplier.Phone = .Phone
                Supplier.Fax = .Fax
                Supplier.Mobile = .Mobile
                Supplier.Workphone = .WorkPhone
                Supplier.Email = .Email
                Supplier.Website = .Website

            End With

            If Supplier.IsDirty Then
                uow.AddForSave(Supplier, Nothing, True, True)
            End If

            ' The host callback receives the supplier with panel values applied but before
            ' anything is committed.
            If SaveEntity_Click IsNot Nothing Then SaveEntity_Click(Supplier)

            Database.SaveUnitOfWork(uow)

            ' SaveUnitOfWork shows its own errors and does not throw, so this also runs after a
            ' failed commit. On an exception above, the tracker contents are kept and the queued
            ' actions are dropped, so the next Save queues them once.
            Clear()


        Catch ex As Exception
            uow = New UnitOfWork2
            XtraMessageBox.Show(ex.ToString, "Supplier Was Not Saved")
        End Try
    End Sub
    ''' <summary>
    ''' Persists the panel layout so that SetLayout can restore it when the next form opens.
    ''' </summary>
    Private Sub frmSupplier_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UiSupplierDetail1.SaveLayout()
        UiSupplierMaterialList1.SaveLayout()
    End Sub

#End Region

#Region " Selection Page "

    Private Sub frmSupplier_SelectionPage_Changed(ByVal Title As String) Handles MyBase.SelectionPage_Changed
        SelectionPage(Title)
    End Sub

    ''' <summary>
    ''' Title is not consulted. The panel is chosen from the ribbon's selected page text. For
    ''' example, "Notes" brings UiNotes1 to the front, and any unlisted page text leaves the current
    ''' panel in front.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)
        Select Case RibbonControl.SelectedPage.Text
            Case "Home"
                UiSupplierDetail1.BringToFront()
            Case "Attached Files"
                UiFiles1.BringToFront()
            Case "Notes"
                UiNotes1.BringToFront()
            Case "Reminders"
                UiReminder1.BringToFront()
            Case "Material"
                UiSupplierMaterialList1.BringToFront()
        End Select

    End Sub

#End Region

#Region " Close "


    Private Sub itmClose_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        FormClose()
    End Sub

    ''' <summary>
    ''' If the host has supplied Close_Click, it decides how the form goes away; otherwise the form
    ''' closes itself.
    ''' </summary>
    Private Sub FormClose()
        If Close_Click IsNot Nothing Then
            Close_Click(Me)
        Else
            Me.Close()
        End If
    End Sub

#End Region

#Region " Item click events "


    ''' <summary>
    ''' Runs only after a Yes answer. The host callback runs before the database delete. FormClose
    ''' is reached only when both succeed; if either throws, the error is shown and the form stays
    ''' open.
    ''' </summary>
    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Supplier?", "Delete Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Try
                If DeleteEntity_Click IsNot Nothing Then DeleteEntity_Click(Supplier)
                Database.DeleteEntity(Supplier)
                FormClose()
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Deletion Error.")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' A host's NewEntity_Click takes over; otherwise a separate form for a new supplier opens in
    ''' its own container; this form and its pending changes stay as they are.
    ''' </summary>
    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        If NewEntity_Click IsNot Nothing Then NewEntity_Click(Me) : Return
        ' Uses the constructor that calls SetFields, so the panels are bound to the new entity's
        ' collections. GetSupplierData is skipped because the entity is new.
        Dim frm As New frmSupplier(New SupplierEntity)
        With frm
            Dim container = New frmContainer(frm)
            ' Routes the detail form's close request to the container, so closing the supplier
            ' closes its wrapper.
            .CloseClick = New frmDetail.CloseForm(AddressOf container.CloseForm)
            container.Text = "Supplier"

            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Discards the queued unit and all tracked removals, then reads the supplier into the panels
    ''' again. Panel edits to the entity itself are not undone here for a new supplier, because
    ''' SetFields skips the reload when IsNew is True.
    ''' </summary>
    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        Clear()
        SetFields()
    End Sub

#End Region

#Region " File Section "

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

#End Region

#Region " Location Section "

    Private Sub itmLocationAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLocationAdd.ItemClick
        UiSupplierDetail1.AddArea()
    End Sub

    Private Sub itmLocationRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLocationRemove.ItemClick
        UiSupplierDetail1.RemoveArea()
    End Sub

#End Region

#Region " Note Section "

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

#Region " Reminder Section "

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

#End Region

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Save()
    End Sub
#Region " Note Events "

    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Supplier Note"
    End Sub

#End Region

#Region " Material Events "

    ''' <summary>
    ''' Adds a material to this supplier only once. For example, if an existing link row has
    ''' Material equal to 7 and the material's Materialid is 7, nothing happens; otherwise a new
    ''' link row is created.
    ''' </summary>
    Private Sub UiMateriaList1_ShowEntity_Click(ByVal Entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        Dim Material As MaterialEntity = Entity
        Dim SupplierMaterial As SuppliermaterialEntity
        For Each SupplierMaterial In Supplier.Suppliermaterial
            If SupplierMaterial.Material = Material.Materialid Then Exit Sub
        Next
        SupplierMaterial = New SuppliermaterialEntity
        ' Adding the row to both collections ties it to the material and the supplier. It is saved
        ' with the dirty Suppliermaterial rows on the next Save.
        Material.Suppliermaterial.Add(SupplierMaterial)
        Supplier.Suppliermaterial.Add(SupplierMaterial)
        ' Create and update user are both set to the current user, and only the update timestamp
        ' is filled.
        SupplierMaterial.Updatetimestamp = DateTime.Now
        SupplierMaterial.Createuser = CurrentUser.GetCurrentUser.UserID
        SupplierMaterial.Updateuser = CurrentUser.GetCurrentUser.UserID
    End Sub


#End Region

#Region " Location Events "


    ''' <summary>
    ''' The new location row is tied to both the area and the supplier, and it is saved with the
    ''' dirty locations on the next Save. Unlike the material handler, this handler does not check
    ''' for an existing link.
    ''' </summary>
    Private Sub UiSupplierDetail1_AreaAdded_Click(ByVal Area As AreaEntity) Handles UiSupplierDetail1.AreaAdded_Click
        Dim Location As New ContactlocationsEntity
        Area.Contactlocations.Add(Location)

        Supplier.Contactlocations.Add(Location)

    End Sub

    ''' <summary>
    ''' Matches on Location.Area = Area.Areaid and handles only the first match. The row is
    ''' deleted from the database immediately, and it is removed from the collection even when that
    ''' delete fails.
    ''' </summary>
    Private Sub UiSupplierDetail1_AreaRemoved_Click(ByVal Area As AreaEntity) Handles UiSupplierDetail1.AreaRemoved_Click
        ' Exit Sub right after Remove stops the For Each from continuing over a collection that
        ' has just changed.
        Dim Location As ContactlocationsEntity
        For Each Location In Supplier.Contactlocations
            If Location.Area = Area.Areaid Then
                Try
                    Database.DeleteEntity(Location)
                Catch ex As Exception
                    XtraMessageBox.Show(ex.ToString, "Error Removing Area.")
                End Try
                Supplier.Contactlocations.Remove(Location)
                Exit Sub
            End If
        Next

    End Sub

#End Region


#Region " Material Toolbar "

    Private Sub itmMaterialNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmMaterialNew.ItemClick
        UiSupplierMaterialList1.NewMaterial()
    End Sub

    Private Sub itmMaterialOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmMaterialOpen.ItemClick
        UiSupplierMaterialList1.OpenMaterial()
    End Sub

    Private Sub itmMaterialSupplierAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmMaterialSupplierAdd.ItemClick
        UiSupplierMaterialList1.AddMaterial()
    End Sub

    Private Sub itmMaterialSupplierOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmMaterialSupplierOpen.ItemClick
        UiSupplierMaterialList1.OpenSupplierMaterial()
    End Sub


    Private Sub itmMaterialSupplierRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmMaterialSupplierRemove.ItemClick
        UiSupplierMaterialList1.RemoveMaterial()
    End Sub

#End Region


    ''' <summary>
    ''' Material forms opened from the list join the same MDI parent as this form.
    ''' </summary>
    Private Sub UiSupplierMaterialList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiSupplierMaterialList1.ShowForm
        frm.MdiParent = Me.MdiParent
        frm.Text = "Building Material"
    End Sub

    ''' <summary>
    ''' Switches to the home page first so that the detail panel is in front before customization
    ''' starts.
    ''' </summary>
    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        RibbonControl.SelectedPage = rpgHome
        UiSupplierDetail1.Customize()

    End Sub

    ''' <summary>
    ''' The join row references the new reminder through Reminder_. Saving the Contactreminder rows
    ''' recursively therefore inserts the reminder too, which is why Save skips new reminders in its
    ''' own loop.
    ''' </summary>
    Private Sub UiReminder1_NewReminder_Click(ByVal Reminder As ReminderEntity) Handles UiReminder1.NewReminder_Click

        Dim ContactReminder As New ContactreminderEntity
        ContactReminder.Reminder_ = Reminder
        Supplier.Contactreminder.Add(ContactReminder)

    End Sub
End Class
