' Edits one LenderEntity as a note buyer, using a detail panel for its own fields and child
' controls for its files, notes, reminders and liens. The constructor that takes an entity runs
' SetFields, which loads a saved lender through the builder and binds its values and collections,
' and then SetTrackers, which links removal trackers to the child collections. Save copies the
' panel back into the entity and queues dirty children, tracked removals and the lender in one
' UnitOfWork2. It then commits through Database.SaveUnitOfWork, and Clear resets the work and
' trackers. Ribbon items forward to the child controls, and the host callbacks from the base form
' run when set.
#Region "Imports"

Imports DevExpress.XtraEditors
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.RelationClasses

#End Region

Public Class frmNotebuyer
    Inherits AlneLio.RealEstate.BelnoZo.frmDetail

    ''' <summary>
    ''' The lender being edited; bindings, saves, deletes and host callbacks all go through this
    ''' instance.
    ''' </summary>
    Private Notebuyer As LenderEntity
    ''' <summary>
    ''' Once SetTrackers links them, these collections receive entities removed from the matching
    ''' child collections. Save queues the reminder, contact-reminder, note, call and file trackers
    ''' for delete, and Clear empties all six after a commit.
    ''' </summary>
    Private ReminderTracker As New EntityCollection(Of ReminderEntity)
    Private ReminderContactTracker As New EntityCollection(Of ContactreminderEntity)
    Private NoteTracker As New EntityCollection(Of NoteEntity)
    Private FileTracker As New EntityCollection(Of FileEntity)
    Private CallTracker As New EntityCollection(Of CalllogEntity)
    Private LienTracker As New EntityCollection(Of LienEntity)

    ''' <summary>
    ''' Gathers all saves and deletes for one Save. Clear replaces it after a successful commit so
    ''' committed work is not sent again.
    ''' </summary>
    Private uow As New UnitOfWork2

    Public Sub New()
        InitializeComponent()
        ' Only the overload that takes an entity calls SetFields and SetTrackers; this one just
        ' creates an empty lender.
        Notebuyer = New LenderEntity

    End Sub

    Public Sub New(ByVal value As LenderEntity)
        InitializeComponent()
        Notebuyer = value
        ' SetTrackers runs after SetFields, so the trackers attach to the collections Notebuyer
        ' holds once the builder has run for a saved lender.
        SetFields()
        SetTrackers()
    End Sub

    Private Sub SetTrackers()
        ' LLBLGen moves entities removed from a collection into its RemovedEntitiesTracker, which
        ' is how user deletions reach Save.
        Notebuyer.Lien.RemovedEntitiesTracker = LienTracker
        Notebuyer.File.RemovedEntitiesTracker = FileTracker
        Notebuyer.Note.RemovedEntitiesTracker = NoteTracker
        Notebuyer.Calllog.RemovedEntitiesTracker = CallTracker
        Notebuyer.ReminderCollectionViaContactreminder.RemovedEntitiesTracker = ReminderTracker
        Notebuyer.Contactreminder.RemovedEntitiesTracker = ReminderContactTracker
    End Sub

    Private Sub SetLayout()
        ' Restores the detail panel's layout on load; the FormClosing handler saves it again.
        UiNoteBuyerDetail1.RestoreLayout()
    End Sub

    Private Sub frmNotebuyer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        SetLayout()
    End Sub

    ''' <summary>
    ''' Called after a successful commit and on refresh. Emptying the trackers keeps removals that
    ''' are already deleted or discarded from being queued for delete again.
    ''' </summary>
    Private Sub Clear()
        uow = New UnitOfWork2
        NoteTracker.Clear()
        CallTracker.Clear()
        FileTracker.Clear()
        ReminderTracker.Clear()
        LienTracker.Clear()
        ReminderContactTracker.Clear()
    End Sub

    Protected Overrides Sub SetFields()
        ' Only saved lenders go through the builder; a new lender is bound with whatever values it
        ' already holds.
        If Notebuyer.IsNew = False Then Builder.NoteBuyerBuilder.GetNoteBuyerLender(Notebuyer)

        With Me.UiNoteBuyerDetail1
            .Company = Notebuyer.Companyname
            .LendingArea = Notebuyer.Lendingarea
            .CreditTypes = Notebuyer.Credittypes
            .PropertyTypes = Notebuyer.Propertytypes
            .NoteTypes = Notebuyer.Notetypes
            .Documentation = Notebuyer.Documentation
            .MinimumLoanAmount = Notebuyer.Minloanamount
            .MaximumLoanAmount = Notebuyer.Maxloanamount
            .MinimumFico = Notebuyer.Minficoscore
            .MaximumLTV = Notebuyer.Maxltv
            .Points = Notebuyer.Points
            .FMVDetermination = Notebuyer.Fmvdetermination
            .PaymentSchedule = Notebuyer.Paymenttype
            .PrepaymentPenalty = Notebuyer.Prepaymentpenalty
            .FundingTime = Notebuyer.Fundingtime
            .ApprovalTime = Notebuyer.Approvaltime
            .LoanTerms = Notebuyer.Loanterm
            .LienPosition = Notebuyer.Lienpositions
            .ITV = Notebuyer.Itv
            .Yield = Notebuyer.Yield
        End With

        ' Save reads dirty and removed entities from Notebuyer's collections, not from these
        ' controls.
        Me.UiFiles1.DocumentList = Notebuyer.File
        Me.UiNotes1.Notes = Notebuyer.Note
        UiLienList1.Entities = Notebuyer.Lien
        UiReminder1.ReminderList = Notebuyer.ReminderCollectionViaContactreminder

    End Sub

    Public Sub Save()
        ' The discriminator is set only on first save, so it is stored as a note buyer; an
        ' existing lender keeps its type.
        If Notebuyer.IsNew Then Notebuyer.Discriminator = Data.Builder.LenderBuilder.LenderTypes.NoteBuyer
        Try
            ' The count check only skips the loop when nothing is dirty; each entity's own IsDirty
            ' decides whether it is queued, with refetch after save.
            If Notebuyer.Note.DirtyEntities.Count > 0 Then
                For Each note As NoteEntity In Notebuyer.Note
                    If note.IsDirty Then
                        uow.AddForSave(note, True)
                    End If
                Next
            End If
            If Notebuyer.Calllog.DirtyEntities.Count > 0 Then
                For Each call_ As CalllogEntity In Notebuyer.Calllog
                    If call_.IsDirty Then
                        uow.AddForSave(call_, True)
                    End If
                Next
            End If
            If Notebuyer.File.DirtyEntities.Count > 0 Then
                For Each filed As FileEntity In Notebuyer.File
                    If filed.IsDirty Then
                        uow.AddForSave(filed, True)
                    End If
                Next
            End If
            ' New reminders are skipped here because UiReminder1_NewReminder_Click wraps each one
            ' in a ContactreminderEntity. They are saved through the recursive contact-reminder
            ' save below.
            For Each r As ReminderEntity In Notebuyer.ReminderCollectionViaContactreminder.DirtyEntities
                If Not r.IsNew Then uow.AddForSave(r, True)
            Next
            If Notebuyer.Contactreminder.DirtyEntities.Count > 0 Then
                For Each reminder As ContactreminderEntity In Notebuyer.Contactreminder
                    If reminder.IsDirty Then
                        ' The overload with a null restriction, refetch and recurse set to True
                        ' also saves related entities, such as the Reminder_ attached to a new
                        ' link.
                        uow.AddForSave(reminder, Nothing, True, True)
                    End If
                Next
            End If


            ' Each tracker is queued for delete only when it holds something.
            If ReminderTracker.Count > 0 Then uow.AddCollectionForDelete(ReminderTracker)
            If NoteTracker.Count > 0 Then uow.AddCollectionForDelete(NoteTracker)
            If CallTracker.Count > 0 Then uow.AddCollectionForDelete(CallTracker)
            If FileTracker.Count > 0 Then uow.AddCollectionForDelete(FileTracker)
            If ReminderContactTracker.Count > 0 Then uow.AddCollectionForDelete(ReminderContactTracker)

            ' Panel values are copied in before the IsDirty check below, so edits made only in the
            ' detail panel still mark the lender dirty.
            With Me.UiNoteBuyerDetail1
                Notebuyer.Companyname = .Company
                Notebuyer.Lendingarea = .LendingArea
                Notebuyer.Credittypes = .CreditTypes
                Notebuyer.Propertytypes = .PropertyTypes
                Notebuyer.Notetypes = .NoteTypes
                Notebuyer.Documentation = .Documentation
                Notebuyer.Minloanamount = .MinimumLoanAmount
                Notebuyer.Maxloanamount = .MaximumLoanAmount
                Notebuyer.Minficoscore = .MinimumFico
                Notebuyer.Maxltv = .MaximumLTV
                Notebuyer.Points = .Points
                Notebuyer.Fmvdetermination = .FMVDetermination
                Notebuyer.Paymenttype = .PaymentSchedule
                Notebuyer.Prepaymentpenalty = .PrepaymentPenalty
                Notebuyer.Fundingtime = .FundingTime
                Notebuyer.Approvaltime = .ApprovalTime
                Notebuyer.Loanterm = .LoanTerms
                Notebuyer.Lienpositions = .LienPosition
                Notebuyer.Itv = .ITV
                Notebuyer.Yield = .Yield
            End With

            ' Recursive save of the lender; it is queued only when dirty, so an unchanged lender
            ' adds nothing to the unit of work.
            If Notebuyer.IsDirty Then uow.AddForSave(Notebuyer, Nothing, True, True)

            ' The host callback runs before the commit. If it throws, the catch shows the error
            ' and nothing is written.
            If Not SaveEntity_Click Is Nothing Then SaveEntity_Click.Invoke(Notebuyer)

            ' If the commit throws, Clear is skipped, so the queued work and tracked removals stay
            ' in place for the next Save.
            Database.SaveUnitOfWork(uow)
            Clear()
        Catch ex As Exception
            ' Shows the full exception text, stack included, and the form stays open with the
            ' user's edits.
            XtraMessageBox.Show(ex.ToString, "Lender Was Not Saved")
        End Try
    End Sub

    Private Sub frmNotebuyer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UiNoteBuyerDetail1.SaveLayout()
    End Sub

    Private Sub frmNotebuyer_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        SelectionPage(Title)
    End Sub

    Protected Overrides Sub SelectionPage(ByVal Title As String)

        ' The panel is chosen from the ribbon's selected page caption, not from the Title
        ' argument. A caption not listed here leaves the current panel in front.
        Select Case Me.RibbonControl.SelectedPage.Text

            Case "Home"
                Me.UiNoteBuyerDetail1.BringToFront()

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

#Region "Formclose"

    Private Sub itmClose_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        FormClose()
    End Sub

    Private Sub FormClose()
        ' When a host has set Close_Click, closing is left to it; otherwise the form closes
        ' itself.
        If Not Close_Click Is Nothing Then
            Close_Click.Invoke(Me)
        Else
            Me.Close()
        End If
    End Sub

#End Region

#Region "Ribbon Events"

    Private Sub itmDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Notebuyer?", "Delete Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Try
                ' The host is told before the database delete. If DeleteEntity throws, the host
                ' has already been notified and the form stays open.
                If Not DeleteEntity_Click Is Nothing Then DeleteEntity_Click.Invoke(Notebuyer)
                Database.DeleteEntity(Notebuyer)
                FormClose()
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Deletion Error.")
            End Try

        End If

    End Sub

#Region "File"

    Private Sub itmFileDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileDelete.ItemClick
        UiFiles1.DeleteSelected()
    End Sub

    Private Sub itmFileNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileNew.ItemClick
        UiFiles1.NewFile()
    End Sub

    Private Sub itmFileOpenContent_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileOpenContent.ItemClick
        UiFiles1.OpenFile()
    End Sub


    Private Sub itmFileSaveAs_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileSaveAs.ItemClick
        UiFiles1.SaveAs()
    End Sub

#End Region

    Private Sub itmNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        ' A host that handles NewEntity_Click takes over creating the new record, and the form
        ' stops here.
        If Not NewEntity_Click Is Nothing Then
            NewEntity_Click.Invoke(Me)
            Return
        End If
        ' Without a host, the new form is wrapped in a frmContainer whose CloseForm is given to
        ' the new form as its CloseClick.
        Dim frmS As New frmNotebuyer(New LenderEntity)
        Dim frmc As New frmContainer(frmS)
        frmS.CloseClick = New frmDetail.CloseForm(AddressOf frmc.CloseForm)
        frmc.Text = "Note Buyer"
        frmS.Show()
    End Sub

#Region "Note Menu"

#Region "UiNotes Events"

    Private Sub itmNoteDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteDelete.ItemClick
        UiNotes1.Delete()
    End Sub

    Private Sub itmNoteNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteNew.ItemClick
        UiNotes1.NewNote()
    End Sub

    Private Sub itmNoteOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteOpen.ItemClick
        UiNotes1.OpenNote()
    End Sub
#Region "Printing"

    Private Sub itmNotePrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNotePrint.ItemClick
        UiNotes1.PrintNote()
    End Sub
    
    Private Sub itmNotePrintPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNotePrintPreview.ItemClick
        UiNotes1.PrintPreviewNote()
    End Sub

   
#End Region

#End Region

#End Region


    Private Sub itmRefresh_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        ' Clearing first drops queued work and tracked removals. SetFields then reloads a saved
        ' lender through the builder and overwrites the panel with the entity's values.
        Clear()
        SetFields()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Save()
    End Sub

#End Region

#Region "Reminders"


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
    ''' A new reminder is tied to this lender by a ContactreminderEntity added to
    ''' Notebuyer.Contactreminder. That link's recursive save then stores both the link and the
    ''' reminder.
    ''' </summary>
    Private Sub UiReminder1_NewReminder_Click(ByVal Reminder As ReminderEntity) Handles UiReminder1.NewReminder_Click
        Dim crm As New ContactreminderEntity
        crm.Reminder_ = Reminder
        Notebuyer.Contactreminder.Add(crm)
    End Sub

#End Region

    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        ' Note forms opened from the notes control join this form's MDI parent.
        frm.MdiParent = Me.MdiParent
        frm.Text = "Notebuyer Note"
    End Sub

    Private Sub itmContact_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmContact.ItemClick

        ' The contact dialog works on the same Notebuyer instance and is disposed once the modal
        ' dialog closes.
        Using dlg As New dlgContact(Notebuyer)
            dlg.ShowDialog()
        End Using
    End Sub

#Region "UiLiens Events"

#Region "MenuCalls"

    Private Sub itmLienDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLienDelete.ItemClick
        UiLienList1.DeleteEntities()
    End Sub

    Private Sub itmLienOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLienOpen.ItemClick
        UiLienList1.OpenEntity()
    End Sub

#End Region

    ''' <summary>
    ''' Lien forms opened from the list join this form's MDI parent.
    ''' </summary>
    Private Sub UiLienList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiLienList1.ShowForm
        frm.MdiParent = Me.MdiParent
        frm.Text = "Lien"
    End Sub

#End Region

    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        ' The rpgHome ribbon page is selected before the detail panel enters customization.
        RibbonControl.SelectedPage = Me.rpgHome
        Me.UiNoteBuyerDetail1.Customize()
    End Sub

End Class
