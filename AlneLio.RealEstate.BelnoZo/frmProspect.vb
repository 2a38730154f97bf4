' Edits one seller record in a detail form backed by LLBLGen entities. SetFields loads the seller
' and copies its fields and child collections (reminders, calls, notes, files) into the embedded
' user controls. Save copies the control values back and queues every change into one UnitOfWork2
' that Database.SaveUnitOfWork commits. Child entities removed from the seller's collections land
' in tracker collections wired in SetTrackers and are queued for deletion at save time. Clear
' empties the batch and trackers after a successful save or before a refresh, and most ribbon
' items just forward to the control in front.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.DaoClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Public Class frmProspect
    Inherits frmDetail


    Public Delegate Sub NewProperty(ByVal sender As Object)
    Public Delegate Sub OpenProperty(ByVal Propertylead As PropertyleadEntity)

    Private OpenProperty_Click As OpenProperty
    Private NewProperty_Click As NewProperty

    ''' <summary>
    ''' The entity every control is bound to; protected so derived forms share the same record and
    ''' its child collections.
    ''' </summary>
    Protected Seller As SellerEntity

    Private Tracker As EntityCollection = New EntityCollection
    ''' <summary>
    ''' Each tracker receives the entities removed from the matching seller collection once
    ''' SetTrackers has linked it, and Save turns its contents into deletes.
    ''' </summary>
    Private PropertyOwnerTracker As EntityCollection(Of PropertyownerEntity) = New EntityCollection(Of PropertyownerEntity)
    Private NoteTracker As EntityCollection(Of NoteEntity) = New EntityCollection(Of NoteEntity)
    Private CallTracker As EntityCollection(Of CalllogEntity) = New EntityCollection(Of CalllogEntity)
    Private FileTracker As EntityCollection(Of FileEntity) = New EntityCollection(Of FileEntity)
    Private ReminderTracker As EntityCollection(Of ReminderEntity) = New EntityCollection(Of ReminderEntity)
    ''' <summary>
    ''' Pending batch of saves and deletes; it is built up inside Save and replaced by Clear, so it
    ''' never carries work from one successful save to the next.
    ''' </summary>
    Private uow As SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2 = New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2

    ''' <summary>
    ''' Starts a new, unsaved seller; because IsNew is true, SetFields skips loading and the
    ''' controls show the empty entity.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Seller = New SellerEntity

        SetLayout()
        SetFields()
        SetTrackers()
    End Sub

    ''' <summary>
    ''' Edits an existing seller; the order matters, since SetFields loads the child collections
    ''' through the builder before SetTrackers attaches removal tracking to them.
    ''' </summary>
    Public Sub New(ByVal value As SellerEntity)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Seller = value
        SetLayout()
        SetFields()
        SetTrackers()
    End Sub

    ''' <summary>
    ''' Links five seller collections to their trackers so that any later removal from those
    ''' collections is recorded for deletion instead of being lost.
    ''' </summary>
    Private Sub SetTrackers()
        Seller.Propertyowner.RemovedEntitiesTracker = PropertyOwnerTracker
        Seller.ReminderCollectionViaContactreminder.RemovedEntitiesTracker = ReminderTracker
        Seller.File.RemovedEntitiesTracker = FileTracker
        Seller.Note.RemovedEntitiesTracker = NoteTracker
        Seller.Calllog.RemovedEntitiesTracker = CallTracker
    End Sub

    ''' <summary>
    ''' Paired with SaveLayout in the closing handler, so the information control reopens with the
    ''' layout it had when the form last closed.
    ''' </summary>
    Private Sub SetLayout()
        Me.UiSellerInformation1.RestoreLayout()
    End Sub

    ''' <summary>
    ''' Only the unit of work is replaced; the trackers are emptied in place, so the
    ''' RemovedEntitiesTracker links made in SetTrackers keep pointing at the same collections.
    ''' </summary>
    Private Sub Clear()
        uow = New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2
        Me.PropertyOwnerTracker.Clear()
        Me.FileTracker.Clear()
        Me.NoteTracker.Clear()
        Me.CallTracker.Clear()
        Me.ReminderTracker.Clear()
    End Sub

    ''' <summary>
    ''' Pulls the seller into the form: an existing seller is first filled by the builder, then its
    ''' scalar fields go to the information control and its child collections are handed to the four
    ''' list controls, which then edit those same collections.
    ''' </summary>
    Protected Overrides Sub SetFields()

        If Not (Seller.IsNew) Then
            Builder.SellerBuilder.GetSellerLeadData(Seller)
        End If

        With Me.UiSellerInformation1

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
        ' Reminders are shown through the collection reached via the Contactreminder links, while
        ' new reminders are added as link rows in UiReminder1_NewReminder_Click.
        Me.UiReminder1.ReminderList = Seller.ReminderCollectionViaContactreminder
        Me.UiCalls1.Calls = Seller.Calllog
        Me.UiNotes1.Notes = Seller.Note
        Me.UiFiles1.DocumentList = Seller.File
    End Sub

    ''' <summary>
    ''' Collects everything into the unit of work in a fixed order (owners, reminders and links,
    ''' notes, calls, files, tracked deletes, then the seller itself), notifies any SaveEntity_Click
    ''' handler, and commits. Any exception is shown in a message box and leaves uow and the
    ''' trackers as they were, since Clear is only reached after a successful commit.
    ''' </summary>
    Public Sub Save()
        Try
            ' An empty module type is filled with the Prospect module name before the copy to
            ' Seller.Module below, so a seller saved from this form never has an empty module; a
            ' non-empty value is kept unchanged.
            If UiSellerInformation1.ModuleType = "" Then
                UiSellerInformation1.ModuleType = SellerModuleTypes.GetModuleName(SellerModuleTypes.SellerModules.Prospect)
            End If


            If (Seller.Propertyowner.DirtyEntities.Count > 0) Then
                Dim o As PropertyownerEntity
                For Each o In Seller.Propertyowner
                    If o.IsDirty Then
                        ' The arguments are no restriction, refetch after saving and recursive
                        ' save, so related entities reachable from the owner are saved with it.
                        uow.AddForSave(o, Nothing, True, True)
                    End If
                Next
            End If


            For Each r As ReminderEntity In Seller.ReminderCollectionViaContactreminder.DirtyEntities
                ' Only reminders that already exist are queued here, with refetch; new ones are
                ' skipped because the link rows below carry them.
                If Not r.IsNew Then uow.AddForSave(r, True)
            Next
            ' New reminders are saved through their Contactreminder link rows, edited ones through the
            ' reminder collection above.
            If (Seller.Contactreminder.DirtyEntities.Count > 0) Then
                Dim cr As ContactreminderEntity
                For Each cr In Seller.Contactreminder
                    If cr.IsDirty Then
                        uow.AddForSave(cr, Nothing, True, True)
                    End If
                Next
            End If


            If (Seller.Note.DirtyEntities.Count > 0) Then
                Dim n As NoteEntity
                For Each n In Seller.Note
                    If n.IsDirty Then
                        uow.AddForSave(n, True)
                    End If
                Next
            End If


            If (Seller.Calllog.DirtyEntities.Count > 0) Then
                Dim c As CalllogEntity
                For Each c In Seller.Calllog
                    If c.IsDirty Then
                        uow.AddForSave(c, True)
                    End If
                Next
            End If


            If (Seller.File.DirtyEntities.Count > 0) Then
                Dim fi As FileEntity
                For Each fi In Seller.File
                    If fi.IsDirty Then
                        uow.AddForSave(fi, Nothing, True, True)
                    End If
                Next
            End If

            ' Each tracker is queued only when it holds at least one entity, so an unchanged form
            ' adds no delete work to the batch.
            If PropertyOwnerTracker.Count > 0 Then uow.AddCollectionForDelete(PropertyOwnerTracker)
            If ReminderTracker.Count > 0 Then uow.AddCollectionForDelete(ReminderTracker)
            If NoteTracker.Count > 0 Then uow.AddCollectionForDelete(NoteTracker)
            If CallTracker.Count > 0 Then uow.AddCollectionForDelete(CallTracker)
            If FileTracker.Count > 0 Then uow.AddCollectionForDelete(FileTracker)

            ' The control values are copied into the seller only after the child work is queued,
            ' so the IsDirty check below sees both these edits and any made elsewhere.
            With Me.UiSellerInformation1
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


            ' An untouched seller is not queued, so a save that only changes child records writes
            ' the children alone.
            If Seller.IsDirty Then
                uow.AddForSave(Seller, Nothing, True, True)
            End If

            ' The handler runs before the commit and receives the seller with the form values
            ' already applied.
            If SaveEntity_Click IsNot Nothing Then
                SaveEntity_Click(Seller)
            End If

            ' The whole batch is committed in one call; if it throws, the catch below reports the
            ' error and nothing is cleared.
            Database.SaveUnitOfWork(uow)

            Clear()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Seller Was Not Saved")
        End Try
    End Sub

    ''' <summary>
    ''' Persists the information control's layout for the next SetLayout call.
    ''' </summary>
    Private Sub frmSeller_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        UiSellerInformation1.SaveLayout()
    End Sub

    Private Sub frmSeller_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        SelectionPage(Title)
    End Sub
    ''' <summary>
    ''' The panel is chosen from the caption of the selected ribbon page; a caption other than the
    ''' five listed leaves the current panel in front.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)

        Select Case RibbonControl.SelectedPage.Text
            Case "Home"
                UiSellerInformation1.BringToFront()
            Case "Reminders"
                Me.UiReminder1.BringToFront()
            Case "Notes"
                Me.UiNotes1.BringToFront()
            Case "Files"
                Me.UiFiles1.BringToFront()
            Case "Calls"
                Me.UiCalls1.BringToFront()

        End Select

    End Sub
    Private Sub itmClose_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        FormClose()
    End Sub
    ''' <summary>
    ''' When a host has supplied Close_Click it decides how to close (for example a container form);
    ''' otherwise the form closes itself.
    ''' </summary>
    Protected Overridable Sub FormClose()
        If Close_Click Is Nothing Then
            Me.Close()
        Else
            Close_Click(Me)
        End If
    End Sub


    ''' <summary>
    ''' Runs only after the user confirms. DeleteEntity_Click is told before the database delete,
    ''' and the form closes only if the delete succeeds; a failure shows the error and keeps the
    ''' form open.
    ''' </summary>
    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        If DevExpress.XtraEditors.XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Seller?", "Delete Confirm", Windows.Forms.MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Try
                If DeleteEntity_Click IsNot Nothing Then
                    DeleteEntity_Click(Seller)
                End If
                Database.DeleteEntity(Seller)
                FormClose()
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Deletion Error.")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Without a NewEntity_Click handler a new seller is opened in its own container window whose
    ''' manager closes through the container; with a handler, creation is left to the host.
    ''' </summary>
    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        If NewEntity_Click Is Nothing Then
            With New frmContainer(New frmSeller(New SellerEntity))
                .frmManager.CloseClick = AddressOf .CloseForm
                .Text = "Seller"
                .Show()
                .frmManager.Show()
            End With
        Else
            NewEntity_Click(Me)
        End If
    End Sub

    ''' <summary>
    ''' Drops the queued batch and tracked removals, then reloads the seller and rebinds the
    ''' controls.
    ''' </summary>
    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick

        Clear()
        SetFields()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Save()
    End Sub
#Region "Reminders"

    ''' <summary>
    ''' Each reminder ribbon item forwards to the matching action or view of the reminder control.
    ''' </summary>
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
    ''' A new reminder is wrapped in a Contactreminder link row added to the seller, which is how
    ''' Save later picks it up; a Nothing reminder is ignored.
    ''' </summary>
    Private Sub UiReminder1_NewReminder_Click(ByVal Reminder As ReminderEntity) Handles UiReminder1.NewReminder_Click
        If Reminder IsNot Nothing Then

            Dim ContactReminder As New ContactreminderEntity
            ContactReminder.Reminder_ = Reminder
            Seller.Contactreminder.Add(ContactReminder)

        End If
    End Sub


   
#End Region
#Region "Calls"

    ''' <summary>
    ''' The call items forward to the call control, which edits Seller.Calllog, so its removals
    ''' reach CallTracker.
    ''' </summary>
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

    ''' <summary>
    ''' The Home page is selected first so customization happens on the information panel.
    ''' </summary>
    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        RibbonControl.SelectedPage = Me.rpgHome
        UiSellerInformation1.Customize()
    End Sub


#Region "Files"

    ''' <summary>
    ''' The file items forward to the file control, whose list is Seller.File, so deletions there
    ''' feed FileTracker.
    ''' </summary>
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
#Region "Notes"

    ''' <summary>
    ''' The note items forward to the note control bound to Seller.Note, whose removals are
    ''' collected by NoteTracker.
    ''' </summary>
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
End Class
