Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports DevExpress.XtraEditors

Public Class frmForeclosureLender
#Region "Constructors"
    ''' <summary>
    ''' A new lender has nothing in the database to load, so SetFields is not called here.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        'set up a new lender
        Bank = New LenderEntity
        'set the layout of the detail form
        SetLayout()

        'add the entity collections to the trackers. Again, this is a neccessary evil!
        SetTrackers()
    End Sub
    ''' <summary>
    ''' SetLayout runs before SetFields so the restored layout is in place when the controls receive
    ''' data.
    ''' </summary>
    Public Sub New(ByVal value As LenderEntity)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        'assign the lender entity to the local variable
        Bank = value
        'set the layout of the detail form
        SetLayout()

        'populate the fields with data from the database
        SetFields()
        'add the entity collections to the trackers. Again, this is a neccessary evil!
        SetTrackers()
    End Sub

#End Region

#Region "Variables"

    ''' <summary>
    ''' The one lender this form edits. It is assigned only in the constructors.
    ''' </summary>
    Private Bank As LenderEntity
    'this is an override for the case when the remindertracker was in detailbase. it appears every form will have to declare each of
    'its entitycollections in order to pass a strongly typed collection to llblgen entity base2. YUCK
    Private ReminderTracker As New EntityCollection(Of ReminderEntity)
    ''' <summary>
    ''' Reminders are tied to the lender through link entities. Deleting one needs both this tracker
    ''' and ReminderTracker, because the link and the reminder sit in separate collections.
    ''' </summary>
    Private ReminderContactTracker As New EntityCollection(Of ContactreminderEntity)
    Private NoteTracker As New EntityCollection(Of NoteEntity)
    Private FileTracker As New EntityCollection(Of FileEntity)
    Private CallTracker As New EntityCollection(Of CalllogEntity)
    Private LienTracker As New EntityCollection(Of LienEntity)
    Private ShortSaleTracker As New EntityCollection(Of ShortsalerequirementEntity)
    ''' <summary>
    ''' Collects saves and deletes until Save commits. It is replaced by Clear after a successful
    ''' commit or a refresh.
    ''' </summary>
    Private uow As New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2

#End Region

#Region "Local Procedures"

    ''' <summary>
    ''' Removals from these collections are recorded only once a tracker is attached, so this runs
    ''' in both constructors after Bank is set and before the user can edit anything. Save turns
    ''' whatever the trackers hold into deletes.
    ''' </summary>
    Private Sub SetTrackers()
        'add a lien collection tracker to the lender
        Bank.Lien.RemovedEntitiesTracker = LienTracker
        'add the file collection tracker to the lender
        Bank.File.RemovedEntitiesTracker = FileTracker
        'add the note collection tracker to the lender
        Bank.Note.RemovedEntitiesTracker = NoteTracker
        'add call collection tracker to the lender
        Bank.Calllog.RemovedEntitiesTracker = CallTracker
        'add  reminder collection tracker to the lender
        Bank.ReminderCollectionViaContactreminder.RemovedEntitiesTracker = ReminderTracker
        'add reminder contact collection tracker to the lender
        Bank.Contactreminder.RemovedEntitiesTracker = ReminderContactTracker
        'add short sale requirement collection tracker to the lender
        Bank.Shortsalerequirement.RemovedEntitiesTracker = ShortSaleTracker
    End Sub

    Private Sub SetLayout()
        'set the layout of the lender controls
        UiBankDetail1.RestoreLayout()
    End Sub

    ''' <summary>
    ''' Trackers are emptied in place rather than replaced, so the references SetTrackers attached
    ''' to the lender's collections stay live. A fresh unit of work keeps entities already committed
    ''' from being queued a second time.
    ''' </summary>
    Private Sub Clear()
        uow = New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2
        'reinstantiate the trackers
        NoteTracker.Clear()
        CallTracker.Clear()
        FileTracker.Clear()
        ReminderTracker.Clear()
        LienTracker.Clear()
        ReminderContactTracker.Clear()
        ShortSaleTracker.Clear()
    End Sub

    ''' <summary>
    ''' An existing lender is reloaded through BankBuilder before the controls are filled. A new
    ''' lender shows its in-memory values.
    ''' </summary>
    Protected Overrides Sub SetFields()

        'populate the lender details controls
        If Bank.IsNew = False Then
            BankBuilder.GetBankLender(Bank)
        End If

        With Me.UiBankDetail1
            .Company = Bank.Companyname
            .LendingArea = Bank.Lendingarea
            .PropertyTypes = Bank.Propertytypes
            .CreditTypes = Bank.Credittypes
            .Documentation = Bank.Documentation
            .MinimumLoanAmount = Bank.Minloanamount
            .MaximumLoanAmount = Bank.Maxloanamount
            .MinimumFico = CType(Bank.Minficoscore, Int64)
            .MaximumLTV = Bank.Maxltv
            .Points = Bank.Points
            .FMVDetermination = Bank.Fmvdetermination
            .PaymentSchedule = Bank.Paymenttype
            .PrepaymentPenalty = Bank.Prepaymentpenalty
            .FundingTime = Bank.Fundingtime
            .ApprovalTime = Bank.Approvaltime
            .LoanTerms = Me.Bank.Loanterm
            .LienPosition = Bank.Lienpositions
        End With

            'add the file collection being used - populate the tags
            Me.UiFiles1.DocumentList = Bank.File
            'add the note collection being used
            Me.UiNotes1.Notes = Bank.Note
            Me.UiShortSaleBankRequirements1.ShortSaleForms = Bank.Shortsalerequirement
            Me.UiForeclosureLienList1.Entities = Bank.Lien
            'add the contact reminder data and then populate the tags
            Me.UiReminder1.ReminderList = Bank.ReminderCollectionViaContactreminder

    End Sub
    ''' <summary>
    ''' Queues every dirty child and every tracked removal, then the lender, into one unit of work
    ''' and commits it with a single SaveUnitOfWork call, so the edits and deletions go to the
    ''' database together.
    ''' </summary>
    Public Sub Save()
        If Bank.IsNew Then
            ' Set only on a new lender. Existing lenders keep the stored value.
            Bank.Discriminator = LenderBuilder.LenderTypes.Bank
        End If

        Try
            'if notes, files or calls were added or edited save them. Many to many entities must be dealt with on an individual basis
            If Bank.Note.DirtyEntities.Count > 0 Then
                Dim nt As NoteEntity
                For Each nt In Bank.Note
                    If nt.IsDirty Then uow.AddForSave(nt, True)
                Next
                nt = Nothing
            End If

            If Bank.Calllog.DirtyEntities.Count > 0 Then
                Dim cl As CalllogEntity
                For Each cl In Bank.Calllog
                    If cl.IsDirty Then uow.AddForSave(cl, True)
                Next
                cl = Nothing
            End If

            If Bank.File.DirtyEntities.Count > 0 Then
                Dim fl As FileEntity
                For Each fl In Bank.File
                    If fl.IsDirty Then uow.AddForSave(fl, True)
                Next
                fl = Nothing
            End If

            For Each r As ReminderEntity In Bank.ReminderCollectionViaContactreminder.DirtyEntities
                If Not r.IsNew Then uow.AddForSave(r, True)
            Next
            If Bank.Contactreminder.DirtyEntities.Count > 0 Then
                Dim clm As ContactreminderEntity
                For Each clm In Bank.Contactreminder
                    ' The four-argument overload saves recursively, so the reminder linked in
                    ' UiReminder1_NewReminder_Click is queued along with the link entity.
                    If clm.IsDirty Then uow.AddForSave(clm, Nothing, True, True)
                Next
                clm = Nothing
            End If

            If Bank.Lien.DirtyEntities.Count > 0 Then
                Dim ln As LienEntity
                For Each ln In Bank.Lien
                    If ln.IsDirty Then uow.AddForSave(ln, Nothing, True, True)
                Next
                ln = Nothing
            End If

            ' Short-sale requirements, like liens and contact reminders, are saved recursively
            ' with their related entities.
            If Bank.Shortsalerequirement.DirtyEntities.Count > 0 Then
                Dim nsr As New ShortsalerequirementEntity
                For Each nsr In Bank.Shortsalerequirement
                    If nsr.IsDirty Then uow.AddForSave(nsr, Nothing, True, True)
                Next
                nsr = Nothing
            End If

            'check the collection trackers for deleted items and put them in the uow
            If ShortSaleTracker.Count > 0 Then uow.AddCollectionForDelete(ShortSaleTracker)
            ' Deletes are queued in the same unit of work as the saves, so a removal is only
            ' carried out when Save commits.
            If LienTracker.Count > 0 Then uow.AddCollectionForDelete(LienTracker)

            'check the collection trackers for deleted items and put them in the uow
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

            ' Control values are copied into the lender before the IsDirty check below. Without
            ' this, edits made only on the detail page would leave the lender clean and it would
            ' not be queued.
            With Me.UiBankDetail1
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

            'save the lender
            If Bank.IsDirty Then uow.AddForSave(Bank, Nothing, True, True)

            ' Raised before the commit, so a handler sees the lender holding the control values
            ' but not yet written. An exception here also skips the commit and Clear.
            If Not Me.SaveEntity_Click Is Nothing Then SaveEntity_Click(Bank)

            'save the database
            Database.SaveUnitOfWork(uow)
            'reset the trackers
            Clear()

        Catch ex As Exception
            ' Any exception from queueing or committing lands here. Clear is skipped, so the unit
            ' of work and the trackers keep their contents for the next attempt.
            XtraMessageBox.Show(ex.ToString, "Lender Was Not Saved")

        End Try
    End Sub

#End Region

#Region "Events"

    ''' <summary>
    ''' Pairs with RestoreLayout in SetLayout, so layout changes carry over to the next time the
    ''' form opens.
    ''' </summary>
    Private Sub frmForeclosureLender_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'save the layout of controls
        UiBankDetail1.SaveLayout()
    End Sub

    Private Sub frmBank_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        SelectionPage(Title)
    End Sub

    ''' <summary>
    ''' Matching is on the page caption, so renaming a ribbon page's Text breaks the mapping. An
    ''' unmatched caption leaves the current control in front.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)
        'bring the selected page to the front
        Dim Page As String = Me.RibbonControl.SelectedPage.Text
        'there is probably a more efficient way to do this. Possibly get the selectedpage.name
        'and relate that to seperate controls on the form. This technique is being used in other
        'forms but I wanted to demonstrate a different way to do this
        Select Case Page
            Case "Home"
                Me.UiBankDetail1.BringToFront()
            Case "Attached Files"
                Me.UiFiles1.BringToFront()
            Case "Notes"
                Me.UiNotes1.BringToFront()
            Case "Reminders"
                'because the shedule control inherits from a ucbase form instead of the uibase form, the selftype
                'property must be set for resource use. This is to implement one of the ucbase capabilities in lieu
                'of the uibase capability (which is now not availible). Hence, we can also use the bringtofront command
                Me.UiReminder1.BringToFront()
            Case "Short Sale Package"
                Me.UiShortSaleBankRequirements1.BringToFront()
            Case "Liens"
                Me.UiForeclosureLienList1.BringToFront()
        End Select
    End Sub

    Private Sub itmClose_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        FormClose()
    End Sub
    ''' <summary>
    ''' When a host handles Close_Click it decides how the form goes away. Otherwise the form closes
    ''' itself.
    ''' </summary>
    Private Sub FormClose()
        If Not Close_Click Is Nothing Then
            Close_Click(Me)
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' DeleteEntity_Click is raised before the database delete. If either one throws, the error is
    ''' shown and the form stays open. The pending unit of work is not committed.
    ''' </summary>
    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Bank?", "Delete Confirm", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Try
                If Not Me.DeleteEntity_Click Is Nothing Then
                    DeleteEntity_Click(Bank)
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


    ''' <summary>
    ''' Add a new file for the contact
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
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
    ''' A host handler takes over when present. Otherwise the new form is wrapped in a frmContainer,
    ''' and CloseClick is wired so that closing the form also closes its container.
    ''' </summary>
    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        'create a new lender form and add it to the frmcontainer
        If Not Me.NewEntity_Click Is Nothing Then
            NewEntity_Click(Me)
        Else
            Dim frm As New frmForeclosureLender(New LenderEntity)
            Dim c As New frmContainer(frm)
            frm.CloseClick = AddressOf c.CloseForm
            c.Text = "Bank"
            frm.Show()
            frm = Nothing
        End If
    End Sub

    Private Sub itmNoteDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteDelete.ItemClick
        UiNotes1.Delete()
    End Sub
    ''' <summary>
    ''' opens a new form allowing the user to type a note in rich text format
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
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
    ''' Discards the queued work and the tracked removals before reloading. Anything not yet saved
    ''' is lost.
    ''' </summary>
    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        Clear()
        Me.SetFields()

    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick

        Save()


    End Sub
#Region "Schedule Events"

    ''' <summary>
    ''' Show a day view of events
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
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
    Private Sub UiReminder1_NewReminder_Click(ByVal Reminder As ReminderEntity) Handles UiReminder1.NewReminder_Click
        'here we have added the link between reminder and contact manually
        'rather than allow the code in the uibase form do it.
        'a new link entity is added to the collection and the reminder is assigned to it (the contact is assigned to it in the save method)
        Dim cnr As New ContactreminderEntity
        cnr.Reminder_ = Reminder
        Bank.Contactreminder.Add(cnr)
        cnr = Nothing
    End Sub

#End Region

    ''' <summary>
    ''' Giving the note form the same MDI parent opens it inside the same host window as this form.
    ''' </summary>
    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        'assign the same mdi parent to the forms
        frm.MdiParent = Me.MdiParent

        frm.Text = "Bank Note"
    End Sub

    Private Sub itmContact_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmContact.ItemClick
        Dim Contact As New dlgContact(Bank)
        Contact.ShowDialog()
        Contact.Dispose()
        Contact = Nothing
    End Sub

    Private Sub itmShortSaleDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmShortSaleDelete.ItemClick
        UiShortSaleBankRequirements1.DocumentDelete()
    End Sub

    Private Sub itmShortSaleNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmShortSaleNew.ItemClick
        UiShortSaleBankRequirements1.DocumentNew()
    End Sub

    Private Sub itmShortSaleOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmShortSaleOpen.ItemClick
        UiShortSaleBankRequirements1.DocumentOpen()

    End Sub

    Private Sub itmShortSaleSaveAs_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmShortSaleSaveAs.ItemClick
        UiShortSaleBankRequirements1.DocumentSaveAs()

    End Sub

    Private Sub itmLienDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLienDelete.ItemClick
        UiForeclosureLienList1.DeleteEntities()
    End Sub

    Private Sub itmLienOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLienOpen.ItemClick
        UiForeclosureLienList1.OpenEntity()
    End Sub

    ''' <summary>
    ''' Lien forms open inside the same MDI host as this form.
    ''' </summary>
    Private Sub UiForeclosureLienList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiForeclosureLienList1.ShowForm
        'assign the same mdi parent to the forms
        frm.MdiParent = Me.MdiParent

        frm.Text = "Lien"
    End Sub

    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick

        ' The layout being customized belongs to UiBankDetail1, which is the control the Home page
        ' shows.
        Me.RibbonControl.SelectedPage = Me.rpgHome
        UiBankDetail1.Customize()

    End Sub


#End Region


End Class
