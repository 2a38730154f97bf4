' Edits one bank-type lender and its notes, call logs, attached files, liens and reminders, and
' writes every change to the database through one LLBLGen unit of work. The constructors create or
' load the LenderEntity, restore the detail and lien panel layouts, fill the panels from the
' entity, and attach a removal tracker to each child collection. Save copies the panel values back
' into the entity. It then queues dirty children, tracked removals and the lender itself, and
' commits them with Database.SaveUnitOfWork; Clear then starts an empty unit of work. Optional
' delegates from frmDetail let a host observe or take over save, delete, close and new.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.DaoClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.Builder
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.Melrerel.Common
Imports AlneLio.RealEstate.BelnoZo.DataController

Public Class frmBank
    Inherits frmDetail

#Region "Class Member Declarations"
    ''' <summary>
    ''' The lender being edited; SetFields hands its child collections to the panels, and Save reads
    ''' them back, so it is only assigned in the constructors.
    ''' </summary>
    Private Bank As LenderEntity
    ''' <summary>
    ''' Each tracker is set as the RemovedEntitiesTracker of one Bank child collection in
    ''' SetTrackers, queued for deletion by Save when non-empty, and emptied by Clear.
    ''' </summary>
    Private ReminderTracker As New EntityCollection(Of ReminderEntity)
    Private ReminderContactTracker As New EntityCollection(Of ContactreminderEntity)
    Private NoteTracker As New EntityCollection(Of NoteEntity)
    Private FileTracker As New EntityCollection(Of FileEntity)
    Private CallTracker As New EntityCollection(Of CalllogEntity)
    Private LienTracker As New EntityCollection(Of LienEntity)
    ''' <summary>
    ''' Collects every save and delete for one Save call; Clear replaces it after a successful
    ''' commit so the same work is not queued twice.
    ''' </summary>
    Private uow As New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2
#End Region

#Region "Class Method Declarations"
    ''' <summary>
    ''' Starts with a new, unsaved lender; SetFields is not called here, so the panels are not
    ''' filled from the entity.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Bank = New LenderEntity
        SetLayout()
        SetTrackers()
    End Sub

    ''' <summary>
    ''' Trackers are attached after SetFields, so they hook the collections as they stand once an
    ''' existing lender has been loaded.
    ''' </summary>
    Public Sub New(ByVal value As LenderEntity)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.Bank = value
        SetLayout()
        SetFields()
        SetTrackers()
    End Sub

    ''' <summary>
    ''' With an LLBLGen RemovedEntitiesTracker set, entities removed from a collection are gathered
    ''' in the tracker; removing them from the collection alone would not delete their rows.
    ''' </summary>
    Private Sub SetTrackers()
        Me.Bank.Lien.RemovedEntitiesTracker = Me.LienTracker
        Me.Bank.File.RemovedEntitiesTracker = Me.FileTracker
        Me.Bank.Note.RemovedEntitiesTracker = Me.NoteTracker
        Me.Bank.Calllog.RemovedEntitiesTracker = Me.CallTracker
        Me.Bank.ReminderCollectionViaContactreminder.RemovedEntitiesTracker = Me.ReminderTracker
        Me.Bank.Contactreminder.RemovedEntitiesTracker = Me.ReminderContactTracker
    End Sub

    ''' <summary>
    ''' Restores the saved panel layouts; FormClosing saves them again with SaveLayout.
    ''' </summary>
    Private Sub SetLayout()
        Me.UiBankDetail1.RestoreLayout()
        Me.UiLienList1.RestoreLayout()
    End Sub

    ''' <summary>
    ''' Runs after a successful save and after Refresh. A fresh unit of work drops anything queued,
    ''' and emptying the trackers keeps already deleted entities from being queued again on the next
    ''' Save.
    ''' </summary>
    Private Sub Clear()
        uow = New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2()
        Me.NoteTracker.Clear()
        Me.CallTracker.Clear()
        Me.FileTracker.Clear()
        Me.ReminderTracker.Clear()
        Me.LienTracker.Clear()
        Me.ReminderContactTracker.Clear()
    End Sub

    ''' <summary>
    ''' An existing lender is reloaded through BankBuilder.GetBankLender before its values are
    ''' copied; a new lender has nothing stored yet, so it is skipped.
    ''' </summary>
    Protected Overrides Sub SetFields()
        If Me.Bank.IsNew = False Then
            BankBuilder.GetBankLender(Me.Bank)
        End If
        With UiBankDetail1
            .Company = Me.Bank.Companyname
            .LendingArea = Me.Bank.Lendingarea
            .PropertyTypes = Me.Bank.Propertytypes
            .CreditTypes = Me.Bank.Credittypes
            .Documentation = Me.Bank.Documentation
            .MinimumLoanAmount = Me.Bank.Minloanamount
            .MaximumLoanAmount = Me.Bank.Maxloanamount
            .MinimumFico = Me.Bank.Minficoscore
            .MaximumLTV = Me.Bank.Maxltv
            .Points = Me.Bank.Points
            .FMVDetermination = Me.Bank.Fmvdetermination
            .PaymentSchedule = Me.Bank.Paymenttype
            .PrepaymentPenalty = Me.Bank.Prepaymentpenalty
            .FundingTime = Me.Bank.Fundingtime
            .ApprovalTime = Me.Bank.Approvaltime
            .LoanTerms = Me.Bank.Loanterm
            .LienPosition = Me.Bank.Lienpositions
        End With
        ' The panels receive the entity's own collection objects, which Save later scans for dirty
        ' entities.
        UiFiles1.DocumentList = Me.Bank.File
        UiNotes1.Notes = Me.Bank.Note
        Me.UiLienList1.Entities = Me.Bank.Lien
        ' Reminders are shown through the many-to-many path via Contactreminder, not through a
        ' direct collection.
        UiReminder1.ReminderList = Me.Bank.ReminderCollectionViaContactreminder
    End Sub

    Public Sub Save()
        ' Only a new lender gets the Bank discriminator, which marks the record as a bank among
        ' the lender types; an existing lender keeps its stored value.
        If Me.Bank.IsNew Then
            Bank.Discriminator = LenderBuilder.LenderTypes.Bank
        End If
        Try
            ' The DirtyEntities count skips the loop when nothing changed; each dirty note is
            ' queued with refetch-after-save set to True.
            If Me.Bank.Note.DirtyEntities.Count > 0 Then
                For Each Note As NoteEntity In Me.Bank.Note
                    If Note.IsDirty Then
                        Me.uow.AddForSave(Note, True)
                    End If
                Next
            End If
            If Me.Bank.Calllog.DirtyEntities.Count > 0 Then
                For Each Calllog As CalllogEntity In Me.Bank.Calllog
                    If Calllog.IsDirty Then
                        Me.uow.AddForSave(Calllog, True)
                    End If
                Next
            End If
            If Me.Bank.File.DirtyEntities.Count > 0 Then
                For Each File As FileEntity In Me.Bank.File
                    If File.IsDirty Then
                        Me.uow.AddForSave(File, True)
                    End If
                Next
            End If
            ' Only reminders that already exist are queued here. A new reminder hangs off the
            ' ContactreminderEntity created in UiReminder1_NewReminder_Click, and the recursive
            ' save below inserts it together with that link.
            For Each r As ReminderEntity In Me.Bank.ReminderCollectionViaContactreminder.DirtyEntities
                If Not r.IsNew Then uow.AddForSave(r, True)
            Next
            If Me.Bank.Contactreminder.DirtyEntities.Count > 0 Then
                For Each ContactReminder As ContactreminderEntity In Me.Bank.Contactreminder
                    If ContactReminder.IsDirty Then
                        ' Null restriction, refetch True and recurse True, so related entities
                        ' reachable from the link, such as a new reminder, are saved with it.
                        Me.uow.AddForSave(ContactReminder, Nothing, True, True)
                    End If
                Next
            End If
            If Me.Bank.Lien.DirtyEntities.Count > 0 Then
                For Each Lien As LienEntity In Me.Bank.Lien
                    If Lien.IsDirty Then
                        ' Liens are saved recursively as well, so new entities they reference go
                        ' into the same unit of work.
                        Me.uow.AddForSave(Lien, Nothing, True, True)
                    End If
                Next
            End If
            ' Removals gathered by the trackers become deletes in the same unit of work; an empty
            ' tracker is not added.
            If Me.LienTracker.Count > 0 Then Me.uow.AddCollectionForDelete(Me.LienTracker)
            If Me.ReminderTracker.Count > 0 Then Me.uow.AddCollectionForDelete(Me.ReminderTracker)
            If Me.NoteTracker.Count > 0 Then Me.uow.AddCollectionForDelete(Me.NoteTracker)
            If Me.CallTracker.Count > 0 Then Me.uow.AddCollectionForDelete(Me.CallTracker)
            If Me.FileTracker.Count > 0 Then Me.uow.AddCollectionForDelete(Me.FileTracker)
            If Me.ReminderContactTracker.Count > 0 Then Me.uow.AddCollectionForDelete(Me.ReminderContactTracker)
            ' The panel values are copied back before the IsDirty check below; doing it later
            ' would let edits made only in the detail panel go unsaved.
            With UiBankDetail1
                Me.Bank.Companyname = .Company
                Me.Bank.Lendingarea = .LendingArea
                Me.Bank.Propertytypes = .PropertyTypes
                Me.Bank.Credittypes = .CreditTypes
                Me.Bank.Documentation = .Documentation
                Me.Bank.Minloanamount = .MinimumLoanAmount
                Me.Bank.Maxloanamount = .MaximumLoanAmount
                Me.Bank.Minficoscore = .MinimumFico
                Me.Bank.Maxltv = .MaximumLTV
                Me.Bank.Points = .Points
                Me.Bank.Fmvdetermination = .FMVDetermination
                Me.Bank.Paymenttype = .PaymentSchedule
                Me.Bank.Prepaymentpenalty = .PrepaymentPenalty
                Me.Bank.Fundingtime = .FundingTime
                Me.Bank.Approvaltime = .ApprovalTime
                Me.Bank.Loanterm = .LoanTerms
                Me.Bank.Lienpositions = .LienPosition
            End With
            ' An unchanged lender is not queued. When it is queued, it uses the same
            ' null-restriction, refetch and recursive flags as the liens.
            If Me.Bank.IsDirty Then
                Me.uow.AddForSave(Me.Bank, Nothing, True, True)
            End If
            ' The host delegate receives the in-memory lender before the database commit, so it
            ' runs even if the commit then throws.
            If Not Me.SaveEntity_Click Is Nothing Then
                Me.SaveEntity_Click.Invoke(Me.Bank)
            End If
            ' Clear is reached only when the commit succeeds. On an exception the full exception
            ' text is shown, and the unit of work and trackers keep their contents.
            Database.SaveUnitOfWork(Me.uow)
            Me.Clear()
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Lender Was Not Saved")
        End Try
    End Sub
#End Region

#Region "Form Event Handlers"
    ''' <summary>
    ''' Keeps the panel layouts that SetLayout restores on the next open.
    ''' </summary>
    Private Sub frmBank_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.UiBankDetail1.SaveLayout()
        Me.UiLienList1.SaveLayout()
    End Sub

    Private Sub frmBank_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        SelectionPage(Title)
    End Sub

    ''' <summary>
    ''' The panel is chosen from the caption of the ribbon's selected page; a caption not listed
    ''' leaves the current panel in front.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)
        Select Case Me.RibbonControl.SelectedPage.Text
            Case "Home"
                Me.UiBankDetail1.BringToFront()
            Case "Attached Files"
                UiFiles1.BringToFront()
            Case "Notes"
                UiNotes1.BringToFront()
            Case "Reminders"
                UiReminder1.BringToFront()
            Case "Liens"
                UiLienList1.BringToFront()
        End Select
    End Sub

    Private Sub itmClose_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        FormClose()
    End Sub

    ''' <summary>
    ''' A host-supplied Close_Click, such as a container, does the closing when set; otherwise the
    ''' form closes itself.
    ''' </summary>
    Private Sub FormClose()
        If Not Me.Close_Click Is Nothing Then
            Me.Close_Click.Invoke(Me)
        Else
            Me.Close()
        End If
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        ' The DeleteEntity_Click delegate is notified before the database delete. If the delete
        ' throws, the error is shown and the form stays open.
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Bank?", "Delete Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Try
                If Not Me.DeleteEntity_Click Is Nothing Then
                    Me.DeleteEntity_Click.Invoke(Me.Bank)
                End If
                Database.DeleteEntity(Me.Bank)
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
    ''' With no host delegate, a new empty bank form is opened inside a frmContainer whose CloseForm
    ''' is wired to the new form's CloseClick.
    ''' </summary>
    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        If Not Me.NewEntity_Click Is Nothing Then
            Me.NewEntity_Click.Invoke(Me)
        Else
            Dim frm As New frmBank(New LenderEntity)
            Dim container As New frmContainer(frm)
            frm.CloseClick = AddressOf container.CloseForm
            container.Text = "Bank"
            frm.Show()
            frm = Nothing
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

    Private Sub itmNotePrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNotePrint.ItemClick
        Me.UiNotes1.PrintNote()
    End Sub

    Private Sub itmNotePrintPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNotePrintPreview.ItemClick
        Me.UiNotes1.PrintPreviewNote()
    End Sub

    ''' <summary>
    ''' SetFields reloads an existing lender from the database, then Clear drops pending work and
    ''' tracked removals, so unsaved edits are lost.
    ''' </summary>
    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        Me.SetFields()
        Clear()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Me.Save()
    End Sub

    Private Sub itmReminderDay_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderDay.ItemClick
        Me.UiReminder1.ViewDay()
    End Sub

    Private Sub itmReminderDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderDelete.ItemClick
        Me.UiReminder1.DeleteReminders()
    End Sub

    Private Sub itmReminderMonth_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderMonth.ItemClick
        Me.UiReminder1.ViewMonth()
    End Sub

    Private Sub itmReminderNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderNew.ItemClick
        Me.UiReminder1.NewReminder()
    End Sub

    Private Sub itmReminderOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderOpen.ItemClick
        Me.UiReminder1.OpenReminder()
    End Sub

    Private Sub itmReminderPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderPrint.ItemClick
        Me.UiReminder1.Print()
    End Sub

    Private Sub itmReminderPrintPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderPrintPreview.ItemClick
        Me.UiReminder1.PrintPreview()
    End Sub

    Private Sub itmReminderTimeline_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderTimeline.ItemClick
        Me.UiReminder1.ViewTimeline()
    End Sub

    Private Sub itmReminderWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderWeek.ItemClick
        Me.UiReminder1.ViewWeek()
    End Sub

    Private Sub itmReminderWorkWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderWorkWeek.ItemClick
        Me.UiReminder1.ViewWorkWeek()
    End Sub

    ''' <summary>
    ''' Wraps the reminder from the panel in a ContactreminderEntity that links it to this lender;
    ''' Save inserts both through the recursive Contactreminder save.
    ''' </summary>
    Private Sub UiReminder1_NewReminder_Click(ByVal Reminder As ReminderEntity) Handles UiReminder1.NewReminder_Click
        Dim NewContactReminder As New ContactreminderEntity
        NewContactReminder.Reminder_ = Reminder
        Me.Bank.Contactreminder.Add(NewContactReminder)
        NewContactReminder = Nothing
    End Sub

    ''' <summary>
    ''' The opened note form joins this form's MDI parent.
    ''' </summary>
    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Bank Note"
    End Sub

    Private Sub itmContact_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmContact.ItemClick
        ' The contact dialog is modal and is disposed as soon as it returns.
        Dim dlg As New dlgContact(Me.Bank)
        dlg.ShowDialog()
        dlg.Dispose()
        dlg = Nothing
    End Sub

    Private Sub itmLienDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLienDelete.ItemClick
        Me.UiLienList1.DeleteEntities()
    End Sub

    Private Sub itmLienOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLienOpen.ItemClick
        Me.UiLienList1.OpenEntity()
    End Sub

    Private Sub UiLienList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiLienList1.ShowForm
        ' The cast throws if the lien panel ever passes a form that is not a frmLien.
        Dim f As frmLien = CType(frm, frmLien)
        f.MdiParent = Me.MdiParent
        f.Text = "Lien"
        f.SetLenderInvisible()
    End Sub

#End Region

End Class
