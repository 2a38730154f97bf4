' Edits one hard-money lender record in a ribbon form. The constructors take a new or existing
' LenderEntity. SetFields loads an existing record and pushes its scalar fields and child
' collections (files, notes, liens, reminders) into embedded panels. SetTrackers then attaches
' removed-entity trackers, so deletions made in those panels are collected. Save copies panel
' values back to the entity and queues dirty children, tracked removals and the lender into one
' unit of work, then commits it and resets. Ribbon items mostly forward to the panels, and host
' callbacks (SaveEntity_Click, Close_Click, DeleteEntity_Click, NewEntity_Click) are invoked when
' set, otherwise the form acts on its own.
Imports DevExpress.XtraBars
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports DevExpress.XtraEditors
Public Class frmHardMoney
    ''' <summary>
    ''' The lender being edited; the rest of the class refers to it as hardmoney, which is the same
    ''' field because Visual Basic names are case-insensitive.
    ''' </summary>
    Private Hardmoney As LenderEntity
    ''' <summary>
    ''' Each tracker receives entities removed from the matching lender collection once SetTrackers
    ''' assigns it. Save queues their contents for deletion, and Clear empties them.
    ''' </summary>
    Private ReminderTracker As New EntityCollection(Of ReminderEntity)
    Private ReminderContactTracker As New EntityCollection(Of ContactreminderEntity)
    Private NoteTracker As New EntityCollection(Of NoteEntity)
    Private FileTracker As New EntityCollection(Of FileEntity)
    Private CallTracker As New EntityCollection(Of CalllogEntity)
    Private LienTracker As New EntityCollection(Of LienEntity)
    ''' <summary>
    ''' Accumulates every pending save and delete until Save commits it. Clear replaces it after a
    ''' successful save or a refresh.
    ''' </summary>
    Private uow As New UnitOfWork2

    'Constructor
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        hardmoney = New LenderEntity
        ' SetFields binds the panels to the new lender's collections.
        SetLayout()
        ' Trackers are attached after SetFields, on whatever collections the lender holds once
        ' loading has run.
        SetFields()
        SetTrackers()
    End Sub
    'Constructor
    Public Sub New(ByVal value As LenderEntity)
        ' Unlike the parameterless constructor, this one calls the base constructor explicitly;
        ' both then run the same three setup steps in the same order.
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        hardmoney = value
        SetLayout()
        SetFields()
        SetTrackers()
    End Sub
    ''' <summary>
    ''' With RemovedEntitiesTracker set, an entity removed from one of these collections is placed
    ''' in the tracker rather than simply dropped. This lets Save issue database deletes for rows
    ''' the user removed in a panel. It is not called again on refresh, which works only because
    ''' Clear empties the same tracker instances in place.
    ''' </summary>
    Private Sub SetTrackers()
        hardmoney.Lien.RemovedEntitiesTracker = LienTracker
        hardmoney.File.RemovedEntitiesTracker = FileTracker
        hardmoney.Note.RemovedEntitiesTracker = NoteTracker
        hardmoney.Calllog.RemovedEntitiesTracker = CallTracker
        hardmoney.ReminderCollectionViaContactreminder.RemovedEntitiesTracker = ReminderTracker
        hardmoney.Contactreminder.RemovedEntitiesTracker = ReminderContactTracker
    End Sub
    'Layouts
    Private Sub SetLayout()
        ' Restores the saved grid and panel layouts written by frmHardMoney_FormClosing.
        UiHardMoneyDetail1.RestoreLayout()
        UiLienList1.RestoreLayout()
    End Sub
    ''' <summary>
    ''' A fresh unit of work keeps already-committed work from being sent again. The trackers are
    ''' emptied rather than replaced, so the lender collections still point at them.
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
    ''' <summary>
    ''' For a persisted lender, the builder fetches its data first; a new lender skips loading and
    ''' shows empty values. The panels are handed the lender's own collections, so edits there show
    ''' up directly as dirty entities when Save runs.
    ''' </summary>
    Protected Overrides Sub SetFields()
        If Not hardmoney.IsNew Then
            Data.Builder.HardMoneyBuilder.GetHardMoneyLender(hardmoney)
        End If
        'Info
        With UiHardMoneyDetail1

            .Company = hardmoney.Companyname
            .LendingArea = hardmoney.Lendingarea
            .PropertyTypes = hardmoney.Propertytypes
            .CreditTypes = hardmoney.Credittypes
            .Documentation = hardmoney.Documentation
            .MinimumLoanAmount = hardmoney.Minloanamount
            .MaximumLoanAmount = hardmoney.Maxloanamount
            .MinimumFico = hardmoney.Minficoscore
            .MaximumLTV = hardmoney.Maxltv
            .Points = hardmoney.Points
            .FMVDetermination = hardmoney.Fmvdetermination
            .PaymentSchedule = hardmoney.Paymenttype
            .PrepaymentPenalty = hardmoney.Prepaymentpenalty
            .FundingTime = hardmoney.Fundingtime
            .ApprovalTime = hardmoney.Approvaltime
            .LoanTerms = hardmoney.Loanterm
            .LienPosition = hardmoney.Lienpositions
            .Interest = hardmoney.Interestrate
        End With
        'Notes
        UiFiles1.DocumentList = hardmoney.File
        UiNotes1.Notes = hardmoney.Note
        UiLienList1.Entities = hardmoney.Lien

        '' Reminders
        UiReminder1.ReminderList = hardmoney.ReminderCollectionViaContactreminder
    End Sub
    ''' <summary>
    ''' Runs in a fixed order: queue dirty children, queue tracked deletions, copy panel fields to
    ''' the lender, queue the lender, notify the host, then commit.
    ''' </summary>
    Public Sub Save()
        If hardmoney.IsNew Then
            ' Stamps a new record with the hard-money lender type; existing records keep their
            ' stored discriminator.
            hardmoney.Discriminator = Data.Builder.LenderBuilder.LenderTypes.HardMoney
        End If
        Try
            ' The two-argument AddForSave asks for each saved note to be refetched after the save.
            ' Only entities with IsDirty set are queued, and the Count check skips the loop when
            ' nothing changed.
            If hardmoney.Note.DirtyEntities.Count > 0 Then
                Dim x As NoteEntity
                For Each x In hardmoney.Note
                    If x.IsDirty Then
                        uow.AddForSave(x, True)
                    End If
                Next
                x = Nothing
            End If
            If hardmoney.Calllog.DirtyEntities.Count > 0 Then
                Dim x As CalllogEntity
                For Each x In hardmoney.Calllog
                    If x.IsDirty Then
                        uow.AddForSave(x, True)
                    End If
                Next
                x = Nothing
            End If
            If hardmoney.File.DirtyEntities.Count > 0 Then
                Dim x As FileEntity
                For Each x In hardmoney.File
                    If x.IsDirty Then
                        uow.AddForSave(x, True)
                    End If
                Next
                x = Nothing
            End If

            ' Only reminders that already exist are queued here. New reminders are linked through
            ' a ContactreminderEntity created in UiReminder1_NewReminder_Click, and reach the
            ' database through the recursive save of that link below.
            For Each r As ReminderEntity In hardmoney.ReminderCollectionViaContactreminder.DirtyEntities
                If Not r.IsNew Then uow.AddForSave(r, True)
            Next
            If hardmoney.Contactreminder.DirtyEntities.Count > 0 Then
                Dim x As ContactreminderEntity
                For Each x In hardmoney.Contactreminder
                    If x.IsDirty Then
                        ' The four-argument AddForSave passes no restriction filter, requests a
                        ' refetch and saves recursively, so related dirty entities such as a newly
                        ' attached reminder are saved too.
                        uow.AddForSave(x, Nothing, True, True)
                    End If
                Next
                x = Nothing
            End If
            If hardmoney.Lien.DirtyEntities.Count > 0 Then
                Dim x As LienEntity
                For Each x In hardmoney.Lien
                    If x.IsDirty Then
                        uow.AddForSave(x, Nothing, True, True)
                    End If
                Next
                x = Nothing
            End If
            ' Queues database deletes for everything the panels removed since the last save or
            ' refresh.
            If LienTracker.Count > 0 Then
                uow.AddCollectionForDelete(LienTracker)
            End If
            If Me.ReminderTracker.Count > 0 Then
                uow.AddCollectionForDelete(Me.ReminderTracker)
            End If
            If Me.NoteTracker.Count > 0 Then
                uow.AddCollectionForDelete(Me.NoteTracker)
            End If
            If Me.CallTracker.Count > 0 Then
                uow.AddCollectionForDelete(Me.CallTracker)
            End If
            If Me.FileTracker.Count > 0 Then
                uow.AddCollectionForDelete(Me.FileTracker)
            End If
            If Me.ReminderContactTracker.Count > 0 Then
                uow.AddCollectionForDelete(Me.ReminderContactTracker)
            End If

            'Info
            With UiHardMoneyDetail1
                ' Panel values must be copied back before the IsDirty check below. Otherwise a
                ' change made only in the detail panel would leave the lender clean, and it would
                ' not be queued.
                hardmoney.Companyname = .Company
                hardmoney.Lendingarea = .LendingArea
                hardmoney.Propertytypes = .PropertyTypes
                hardmoney.Credittypes = .CreditTypes
                hardmoney.Documentation = .Documentation
                hardmoney.Minloanamount = .MinimumLoanAmount
                hardmoney.Maxloanamount = .MaximumLoanAmount
                hardmoney.Minficoscore = .MinimumFico
                hardmoney.Maxltv = .MaximumLTV
                hardmoney.Points = .Points
                hardmoney.Fmvdetermination = .FMVDetermination
                hardmoney.Paymenttype = .PaymentSchedule
                hardmoney.Prepaymentpenalty = .PrepaymentPenalty
                hardmoney.Fundingtime = .FundingTime
                hardmoney.Approvaltime = .ApprovalTime
                hardmoney.Loanterm = .LoanTerms
                hardmoney.Lienpositions = .LienPosition
                hardmoney.Interestrate = .Interest
            End With

            If hardmoney.IsDirty Then
                ' Saved recursively, like liens and contact reminders.
                uow.AddForSave(hardmoney, Nothing, True, True)
            End If
            ' The host is notified before the commit, so it receives the entity even if the commit
            ' then fails.
            If SaveEntity_Click IsNot Nothing Then
                SaveEntity_Click.Invoke(hardmoney)
            End If

            ' Clear runs only after a successful commit. On an exception the message box shows the
            ' full exception text, and the queued work and trackers are kept as they are.
            Database.SaveUnitOfWork(uow)
            Clear()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Lender Was Not Saved")
        End Try
    End Sub

    ''' <summary>
    ''' Persists panel layouts so the next form instance restores them in SetLayout.
    ''' </summary>
    Private Sub frmHardMoney_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UiHardMoneyDetail1.SaveLayout()
        UiLienList1.SaveLayout()
    End Sub
    Private Sub frmHardmoney_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        SelectionPage(Title)
    End Sub
    ''' <summary>
    ''' Chooses the panel from the selected ribbon page's caption, not from the Title argument.
    ''' Captions must match these strings exactly, and any other page leaves the current panel in
    ''' front.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)
        Select Case RibbonControl.SelectedPage.Text
            Case "Home"

                UiHardMoneyDetail1.BringToFront()
            Case "Attached Files"
                UiFiles1.BringToFront()
            Case "Notes"
                UiNotes1.BringToFront()
            Case "Liens"
                UiLienList1.BringToFront()
            Case "Reminders"
                UiReminder1.BringToFront()
        End Select
    End Sub

    Private Sub itmClose_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        FormClose()
    End Sub
    ''' <summary>
    ''' When a host supplies Close_Click, closing is left entirely to that callback; otherwise the
    ''' form closes itself.
    ''' </summary>
    Private Sub FormClose()
        If Close_Click IsNot Nothing Then
            Close_Click.Invoke(Me)
        Else
            Close()
        End If
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        ' Only a Yes answer proceeds. The host callback runs before the database delete, and the
        ' form closes only if both succeed. On failure the error is shown and the form stays open.
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Hardmoney?", "Delete Confirm", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Try

                If DeleteEntity_Click IsNot Nothing Then
                    DeleteEntity_Click.Invoke(hardmoney)
                End If
                Database.DeleteEntity(hardmoney)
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

    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        If NewEntity_Click IsNot Nothing Then
            NewEntity_Click.Invoke(Me)
        Else
            ' With no host handler, the new form is wrapped in a frmContainer, and its close
            ' request is routed to the container's CloseForm.
            Dim tmp As New frmHardMoney(New LenderEntity)
            Dim Cont As New frmContainer(tmp)
            tmp.CloseClick = AddressOf Cont.CloseForm
            Cont.Text = "Hard Money Lender"
            tmp.Show()
            tmp = Nothing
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
    ''' Refresh discards all queued work and pending deletions, then reloads the record. For a new,
    ''' unsaved lender nothing is reloaded, because SetFields skips the fetch.
    ''' </summary>
    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        Clear()
        SetFields()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Save()
    End Sub


    Private Sub itmLienDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLienDelete.ItemClick
        UiLienList1.DeleteEntities()
    End Sub

    Private Sub itmLienOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLienOpen.ItemClick
        UiLienList1.OpenEntity()
    End Sub

    Private Sub itmLienNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLienNew.ItemClick
        UiLienList1.NewEntity(sender)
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

    Private Sub UiReminder1_NewReminder_Click(ByVal Reminder As AlneLio.RealEstate.Data.EntityClasses.ReminderEntity) Handles UiReminder1.NewReminder_Click
        ' Wraps the panel's new reminder in a ContactreminderEntity added to the lender, so Save
        ' stores the reminder together with its link row.
        Dim x As New ContactreminderEntity
        x.Reminder_ = Reminder
        hardmoney.Contactreminder.Add(x)
        x = Nothing
    End Sub
    Private Sub UiLienList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiLienList1.ShowForm
        ' Child forms opened from the panels join the same MDI parent as this form.
        frm.MdiParent = Me.MdiParent
        frm.Text = "Lien"
    End Sub

    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Hardmoney Note"
    End Sub
    Private Sub itmContact_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmContact.ItemClick
        ' Opens the contact dialog for this lender modally and disposes it once it returns.
        Dim cont As New dlgContact(hardmoney)
        cont.ShowDialog()
        cont.Dispose()
        cont = Nothing
    End Sub

    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        ' Selects the Home ribbon page first so the detail panel being customized is the one
        ' shown.
        Me.RibbonControl.SelectedPage = rpgHome
        UiHardMoneyDetail1.Customize()
    End Sub
End Class
