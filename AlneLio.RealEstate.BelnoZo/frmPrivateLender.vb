' Edits one lender record of the private-lender kind, either freshly created or passed in. The
' constructors restore layouts, fill a detail control and child list controls from the entity, and
' attach removed-entity trackers to each child collection so rows removed in the controls are
' remembered. Save copies the detail values back, queues dirty children, tracked removals and the
' lender into one UnitOfWork2, and commits it through Database.SaveUnitOfWork; Clear then starts a
' fresh unit of work and empties the trackers. Ribbon items mostly forward to the child controls,
' and optional host callbacks let a container take over save, delete, new and close.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Builder
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Public Class frmPrivateLender
    Inherits frmDetail

    ''' <summary>
    ''' The entity being edited; the list controls and trackers are wired to its child collections,
    ''' so swapping it out needs SetFields and SetTrackers to run again.
    ''' </summary>
    Private PrivateLender As LenderEntity
    ''' <summary>
    ''' Each tracker receives entities removed from one of the lender's child collections and holds
    ''' them until Save queues them for deletion; this one serves the reminders reached through the
    ''' link rows.
    ''' </summary>
    Private ReminderTracker As New HelperClasses.EntityCollection(Of ReminderEntity)
    ''' <summary>
    ''' Collects removed link rows that join the lender to its reminders.
    ''' </summary>
    Private ReminderContactTracker As New HelperClasses.EntityCollection(Of ContactreminderEntity)
    Private NoteTracker As New HelperClasses.EntityCollection(Of NoteEntity)
    Private FileTracker As New HelperClasses.EntityCollection(Of FileEntity)
    Private CallTracker As New HelperClasses.EntityCollection(Of CalllogEntity)
    Private LienTracker As New HelperClasses.EntityCollection(Of LienEntity)
    ''' <summary>
    ''' Accumulates every save and delete for one Save call; Clear replaces it after a commit so
    ''' work already sent is not queued again.
    ''' </summary>
    Private uow As New UnitOfWork2

    ''' <summary>
    ''' Blank lender: SetFields is not called, so the detail control keeps its designer defaults and
    ''' no collections are handed to the child controls.
    ''' </summary>
    Public Sub New()

        'This call is required by the windows form designer. 
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        PrivateLender = New LenderEntity
        SetLayout()
        SetTrackers()

    End Sub

    ''' <summary>
    ''' SetTrackers runs after SetFields, so the trackers attach to the collections as they stand
    ''' once the builder has loaded an existing lender.
    ''' </summary>
    Public Sub New(ByVal value As LenderEntity)

        'this call is required by windows form designer
        InitializeComponent()

        'add any initialization after the initializecomponent()

        PrivateLender = value
        SetLayout()
        SetFields()
        SetTrackers()

    End Sub

    ''' <summary>
    ''' Setting RemovedEntitiesTracker makes LLBLGen put each entity removed from that collection
    ''' into the matching form-level tracker, which is what Save later deletes.
    ''' </summary>
    Private Sub SetTrackers()
        PrivateLender.Lien.RemovedEntitiesTracker = LienTracker
        PrivateLender.File.RemovedEntitiesTracker = FileTracker
        PrivateLender.Note.RemovedEntitiesTracker = NoteTracker
        PrivateLender.Calllog.RemovedEntitiesTracker = CallTracker
        PrivateLender.ReminderCollectionViaContactreminder.RemovedEntitiesTracker = ReminderTracker
        PrivateLender.Contactreminder.RemovedEntitiesTracker = ReminderContactTracker
    End Sub

    ''' <summary>
    ''' Restores the layouts of the same two controls whose layouts are saved in FormClosing.
    ''' </summary>
    Private Sub SetLayout()

        UiPrivateLenderDetail1.RestoreLayout()
        UiLienList1.RestoreLayout()
    End Sub

    ''' <summary>
    ''' Runs after a successful commit and before a refresh. The old unit of work still holds its
    ''' queued elements, and the trackers still hold entities already deleted, so both must be
    ''' reset; the trackers stay attached because only their contents are cleared.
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
    ''' An existing lender is reloaded through the builder before its values are shown; a new one
    ''' skips the fetch and shows whatever the entity holds. Scalar fields go to the detail control,
    ''' and child collections go to the list controls.
    ''' </summary>
    Protected Overrides Sub SetFields()

        If PrivateLender.IsNew = False Then
            PrivateLenderBuilder.GetPrivateLender(PrivateLender)
        End If

        'Private Lender
        With UiPrivateLenderDetail1
            .SocialSecurity = PrivateLender.Socialsecurity
            .LendingArea = PrivateLender.Lendingarea
            .PropertyTypes = PrivateLender.Propertytypes
            .MinimumLoanAmount = PrivateLender.Minloanamount
            .MaximumLoanAmount = PrivateLender.Maxloanamount
            .MinimumFico = PrivateLender.Minficoscore
            .MaximumLTV = PrivateLender.Maxltv
            .Points = PrivateLender.Points
            .FMVDetermination = PrivateLender.Fmvdetermination
            .PaymentSchedule = PrivateLender.Paymenttype
            .PrepaymentPenalty = PrivateLender.Prepaymentpenalty
            .FundingTime = PrivateLender.Fundingtime
            .ApprovalTime = PrivateLender.Approvaltime
            .LoanTerms = PrivateLender.Loanterm
            .LienPosition = PrivateLender.Lienpositions
            .Documentation = PrivateLender.Documentation
            .FullName = PrivateLender.Name
            .LeadType = PrivateLender.Leadtype
            .Company = PrivateLender.Companyname
            .CreditTypes = PrivateLender.Credittypes
            .LenderType = PrivateLender.Privatetype
            .CreditScore = PrivateLender.Ficoscore
            .MonthlyIncome = PrivateLender.Grosssalary
            .InterestRate = PrivateLender.Interestrate
        End With

        ' The controls get the lender's collections, which are the same collections Save later
        ' scans for dirty entities.
        UiFiles1.DocumentList = PrivateLender.File

        UiNotes1.Notes = PrivateLender.Note

        UiLienList1.Entities = PrivateLender.Lien

        ' Reminders are shown through the link table; new ones get their link row in
        ' UiReminder1_NewReminder_Click.
        UiReminder1.ReminderList = PrivateLender.ReminderCollectionViaContactreminder

        UiCalls1.Calls = PrivateLender.Calllog

    End Sub

    ''' <summary>
    ''' Queues children first, then tracked deletions, then copies the detail values onto the lender
    ''' and queues it, fires the host callback, and commits everything in one unit of work.
    ''' </summary>
    Public Sub Save()

        ' The discriminator is set only on first save, so the row is stored as a private lender
        ' and an existing row's type is never rewritten.
        If PrivateLender.IsNew Then
            PrivateLender.Discriminator = LenderBuilder.LenderTypes.PrivateLender
        End If

        Try

            ' For each child collection, DirtyEntities.Count is a quick check; the loop then
            ' queues each dirty member with refetchAfterSave True so identity and default values
            ' are read back after the write.
            Dim _Note As NoteEntity
            If PrivateLender.Note.DirtyEntities.Count > 0 Then
                For Each _Note In PrivateLender.Note
                    If _Note.IsDirty = True Then
                        uow.AddForSave(_Note, True)
                    End If
                Next
                _Note = Nothing
            End If

            Dim _call As CalllogEntity
            If PrivateLender.Calllog.DirtyEntities.Count > 0 Then
                For Each _call In PrivateLender.Calllog
                    If _call.IsDirty = True Then
                        uow.AddForSave(_call, True)
                    End If
                Next
                _call = Nothing
            End If

            Dim _File As FileEntity
            If PrivateLender.File.DirtyEntities.Count > 0 Then
                For Each _File In PrivateLender.File
                    If _File.IsDirty = True Then
                        uow.AddForSave(_File, True)
                    End If
                Next
                _File = Nothing
            End If

            Dim _contactreminder As ContactreminderEntity
            ' Only changed reminders that already exist are queued directly. New reminders hang
            ' off a new link row and are saved through its recursive save below.
            For Each r As ReminderEntity In PrivateLender.ReminderCollectionViaContactreminder.DirtyEntities
                If Not r.IsNew Then uow.AddForSave(r, True)
            Next
            If PrivateLender.Contactreminder.DirtyEntities.Count > 0 Then
                For Each _contactreminder In PrivateLender.Contactreminder
                    If _contactreminder.IsDirty = True Then
                        ' This overload passes no restriction predicate, asks for a refetch, and
                        ' saves recursively, so related entities reachable from the link row, such
                        ' as a new reminder, are written too.
                        uow.AddForSave(_contactreminder, Nothing, True, True)
                    End If
                Next
                _contactreminder = Nothing
            End If

            Dim _Lien As LienEntity
            If PrivateLender.Lien.DirtyEntities.Count > 0 Then
                For Each _Lien In PrivateLender.Lien
                    If _Lien.IsDirty = True Then
                        ' Liens are also saved recursively, so entities reachable from a changed
                        ' lien are saved with it.
                        uow.AddForSave(_Lien, Nothing, True, True)
                    End If
                Next
                _Lien = Nothing
            End If

            'if anything is marked for removal then do it here
            If LienTracker.Count > 0 Then
                uow.AddCollectionForDelete(LienTracker)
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

            If ReminderContactTracker.Count > 0 Then
                uow.AddCollectionForDelete(ReminderContactTracker)
            End If

            'Private Lender
            With UiPrivateLenderDetail1
                ' Values are copied from the control only at this point, so the lender's IsDirty
                ' check below reflects edits made in the detail control.
                PrivateLender.Socialsecurity = .SocialSecurity
                PrivateLender.Name = .FullName
                PrivateLender.Lendingarea = .LendingArea
                PrivateLender.Propertytypes = .PropertyTypes
                PrivateLender.Minloanamount = .MinimumLoanAmount
                PrivateLender.Maxloanamount = .MaximumLoanAmount
                PrivateLender.Minficoscore = .MinimumFico
                PrivateLender.Maxltv = .MaximumLTV
                PrivateLender.Points = .Points
                PrivateLender.Fmvdetermination = .FMVDetermination
                PrivateLender.Paymenttype = .PaymentSchedule
                PrivateLender.Prepaymentpenalty = .PrepaymentPenalty
                PrivateLender.Fundingtime = .FundingTime
                PrivateLender.Approvaltime = .ApprovalTime
                PrivateLender.Loanterm = .LoanTerms
                PrivateLender.Lienpositions = .LienPosition
                PrivateLender.Documentation = .Documentation
                PrivateLender.Leadtype = .LeadType
                PrivateLender.Companyname = .Company
                PrivateLender.Credittypes = .CreditTypes
                PrivateLender.Privatetype = .LenderType
                PrivateLender.Ficoscore = .CreditScore
                PrivateLender.Grosssalary = .MonthlyIncome
                PrivateLender.Interestrate = .InterestRate
            End With

            ' An unchanged lender is not queued, yet its dirty children and tracked deletions
            ' above are still committed.
            If PrivateLender.IsDirty Then
                uow.AddForSave(PrivateLender, Nothing, True, True)
            End If

            ' The host sees the lender with its new values before anything is written to the
            ' database.
            If SaveEntity_Click IsNot Nothing Then
                SaveEntity_Click.Invoke(PrivateLender)
            End If

            ' Clear runs only if the commit returns; on an exception the unit of work and trackers
            ' keep their contents and the error text is shown instead.
            Database.SaveUnitOfWork(uow)

            Clear()

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Lender Was Not Saved")
        End Try

    End Sub

    ''' <summary>
    ''' Persists the layouts restored in SetLayout.
    ''' </summary>
    Private Sub frmPrivateLender_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        UiPrivateLenderDetail1.SaveLayout()
        UiLienList1.SaveLayout()
    End Sub

    Private Sub frmPrivateLender_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        SelectionPage(Title)
    End Sub

    ''' <summary>
    ''' The Title argument is ignored; the choice comes from the ribbon's selected page caption, and
    ''' a caption not listed here leaves the current control in front.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)

        Select Case RibbonControl.SelectedPage.Text

            Case "Home"
                UiPrivateLenderDetail1.BringToFront()

            Case "Attached Files"
                UiFiles1.BringToFront()

            Case "Notes"
                UiNotes1.BringToFront()

            Case "Liens"
                UiLienList1.BringToFront()

            Case "Reminders"
                UiReminder1.BringToFront()

            Case "Calls"
                UiCalls1.BringToFront()

        End Select

    End Sub

    Private Sub itmClose_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        FormClose()
    End Sub

    ''' <summary>
    ''' A host that supplied Close_Click decides how to close; otherwise the form closes itself.
    ''' </summary>
    Private Sub FormClose()

        If Close_Click IsNot Nothing Then
            Close_Click.Invoke(Me)
        Else
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' After a Yes, the host callback runs before the database delete. If either throws, the form
    ''' stays open and the exception text is shown.
    ''' </summary>
    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick

        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current PrivateLender?", "Delete Confirm", _
                               MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

            Try

                If DeleteEntity_Click IsNot Nothing Then
                    DeleteEntity_Click.Invoke(PrivateLender)
                End If

                Database.DeleteEntity(PrivateLender)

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
    ''' Without a host hook, a new form for a blank lender is wrapped in a container that closes it
    ''' via CloseClick; clearing the local variable does not close the form.
    ''' </summary>
    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        If NewEntity_Click IsNot Nothing Then
            NewEntity_Click.Invoke(Me)
        Else
            Dim Container As frmContainer
            Dim Form As New frmPrivateLender(New LenderEntity)
            Container = New frmContainer(Form)
            Form.CloseClick = AddressOf Container.CloseForm
            Container.Text = "Private Lender"
            Form.Show()
            Form = Nothing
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
    ''' Clear drops queued work and every removal recorded in the trackers, so deletions made since
    ''' the last save are not committed; SetFields then reloads an existing lender.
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

    Private Sub itmReminderDay_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderDay.ItemClick
        UiReminder1.ViewDay()
    End Sub

    Private Sub itmReminderDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderDelete.ItemClick
        UiReminder1.DeleteReminders()
    End Sub

    Private Sub itmReminderMonth_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderMonth.ItemClick
        UiReminder1.ViewMonth()
    End Sub

    Private Sub itmReminderNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderNew.ItemClick
        UiReminder1.NewReminder()
    End Sub

    Private Sub itmReminderOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderOpen.ItemClick
        UiReminder1.OpenReminder()
    End Sub

    Private Sub itmReminderTimeline_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderTimeline.ItemClick
        UiReminder1.ViewTimeline()
    End Sub

    Private Sub itmReminderWeek_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderWeek.ItemClick
        UiReminder1.ViewWeek()
    End Sub

    Private Sub itmReminderWorkWeek_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderWorkWeek.ItemClick
        UiReminder1.ViewWorkWeek()
    End Sub

    ''' <summary>
    ''' A new reminder is tied to the lender by a new link row in Contactreminder; Save queues that
    ''' row recursively, which also inserts the reminder.
    ''' </summary>
    Private Sub UiReminder1_NewReminder_Click(ByVal Reminder As ReminderEntity) Handles UiReminder1.NewReminder_Click
        Dim crm As New ContactreminderEntity
        crm.Reminder_ = Reminder
        PrivateLender.Contactreminder.Add(crm)
        crm = Nothing
    End Sub

    Private Sub itmReminderPrintPreview_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderPrintPreview.ItemClick
        UiReminder1.PrintPreview()
    End Sub

    Private Sub itmReminderPrint_ItemClick1(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderPrint.ItemClick
        UiReminder1.Print()
    End Sub

    ''' <summary>
    ''' Forms opened from the lien list join the same MDI parent as this form.
    ''' </summary>
    Private Sub UiLienList1_ShowForm(ByVal frm As Form) Handles UiLienList1.ShowForm
        frm.MdiParent = Me.MdiParent
        frm.Text = "Lien"
    End Sub

    Private Sub UiNotes1_OpenNote_Click(ByVal frm As Form) Handles UiNotes1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "PrivateLender Note"
    End Sub

    Private Sub itmContact_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmContact.ItemClick
        ' The contact dialog is modal and receives the lender entity; it is disposed as soon as it
        ' closes.
        Dim contact As New dlgContact(PrivateLender)
        contact.ShowDialog()
        contact.Dispose()
        contact = Nothing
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

    ''' <summary>
    ''' Switches to the Home page first, since the control being customized is the one shown there.
    ''' </summary>
    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        RibbonControl.SelectedPage = rpgHome
        UiPrivateLenderDetail1.Customize()
    End Sub

    ''' <summary>
    ''' Call forms also join the same MDI parent, with their own caption.
    ''' </summary>
    Private Sub UiCalls1_OpenNote_Click(ByVal frm As Form) Handles UiCalls1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Private Lender Call"
    End Sub
End Class
