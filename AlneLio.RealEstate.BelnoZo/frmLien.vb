' Provides a detail window for editing one lien record and its attached notes, call logs and
' files. The form copies entity values into the detail control in SetFields and copies them back
' in Save, which queues changed children, removed children and the lien itself into one LLBLGen
' unit of work before committing it. Removed children are collected by tracker collections
' attached to the lien's child collections in SetTrackers, so any lien assigned to the form must
' get its trackers before edits begin. Ribbon buttons mostly forward to the notes, calls and files
' controls, and the ribbon page selection decides which control is brought to the front.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Public Class frmLien
    Inherits frmDetail
#Region "Declarations"
    ''' <summary>
    ''' The lien being edited; every load, save, delete and dialog on the form reads or writes this
    ''' one instance.
    ''' </summary>
    Private Lien As Data.EntityClasses.LienEntity
    ''' <summary>
    ''' Collects pending saves and deletes until Save commits them; clear replaces it so work
    ''' already committed is not queued again on the next save.
    ''' </summary>
    Private uow As New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2
    ''' <summary>
    ''' Receives note entities removed from the lien's note collection so Save can queue them for
    ''' deletion; the file and call trackers below do the same for their collections.
    ''' </summary>
    Private Notetracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.NoteEntity)
    Private FileTracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.FileEntity)
    Private CallTracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.CalllogEntity)
#End Region

#Region "Constructor"
    ''' <summary>
    ''' A new lien has nothing to load, so the child controls are bound straight to its empty
    ''' collections instead of going through SetFields.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Lien = New Data.EntityClasses.LienEntity
        UiNotes1.Notes = Lien.Note
        UiCalls1.Calls = Lien.Calllog
        UiFiles1.DocumentList = Lien.File
        SetTrackers()
    End Sub

    ''' <summary>
    ''' Existing lien: fields are loaded and the saved layout is restored, which pairs with the
    ''' SaveLayout call when the form closes.
    ''' </summary>
    Public Sub New(ByVal value As Data.EntityClasses.LienEntity)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Lien = value
        SetFields()
        SetTrackers()
        UiLienDetail1.RestoreLayout()
    End Sub

    ''' <summary>
    ''' Exposes the edited lien to callers; setting it only swaps the reference and does not reload
    ''' fields or reattach trackers.
    ''' </summary>
    Public Property LienLead() As Data.EntityClasses.LienEntity
        Get
            Return Lien
        End Get
        Set(ByVal value As Data.EntityClasses.LienEntity)
            Lien = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Empties the removal trackers and starts a fresh unit of work; the tracker objects stay
    ''' attached to the lien's collections, so later removals are still caught.
    ''' </summary>
    Private Sub clear()
        Notetracker.Clear()
        CallTracker.Clear()
        FileTracker.Clear()
        uow = New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2
    End Sub

    ''' <summary>
    ''' Uses the LLBLGen RemovedEntitiesTracker so entities removed from each child collection land
    ''' in the matching tracker rather than being lost.
    ''' </summary>
    Private Sub SetTrackers()
        Lien.Note.RemovedEntitiesTracker = Notetracker
        Lien.File.RemovedEntitiesTracker = FileTracker
        Lien.Calllog.RemovedEntitiesTracker = CallTracker
    End Sub

    Public Sub SetPropertyInvisible()
        itmPropertyLead.Visibility = BarItemVisibility.Never
    End Sub

    Public Sub SetLenderInvisible()
        itmLender.Visibility = BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Existing liens are first passed to LienBuilder.GetLien; new liens skip it because there is
    ''' no stored record yet.
    ''' </summary>
    Protected Overrides Sub SetFields()
        If Not Lien.IsNew Then Data.Builder.LienBuilder.GetLien(Lien)
        With UiLienDetail1
            .LoanNumber = Lien.Loannumber
            .LoanType = Lien.Loantype
            .LoanAmount = Lien.Lienamount
            .Address = Lien.Paymentaddress
            .City = Lien.Paymentcity
            .State = Lien.Paymentstate
            .Zip = Lien.Paymentzip
            .Phone = Lien.Phone
            .Fax = Lien.Fax
            .StartDate = Lien.Startdate
            .RecordingDate = Lien.Recordingdate
            .LienPosition = Lien.Lienposition
            .InterestRate = Lien.Interestrate
            .PaymentAmount = Lien.Paymentamount
            .PaymentSchedule = Lien.Paymentschedule
            .PaymentType = Lien.Paymenttype
            .PrepayPenalty = Lien.Prepaypenalty
            .Terms = Lien.Loanterm
            .BalloonAmount = Lien.Balloonamount
            .BalloonDate = Lien.Balloondate
        End With
        ' Rebinding the child controls here lets a refresh show the collections as they stand
        ' after the reload.
        UiNotes1.Notes = Lien.Note
        UiCalls1.Calls = Lien.Calllog
        UiFiles1.DocumentList = Lien.File

        ' With no NewEntity_Click handler there is nothing for the New button to do, so it is
        ' hidden.
        If NewEntity_Click Is Nothing Then Me.itmNew.Visibility = BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Children are queued first, then removed children, then the lien after its fields are copied
    ''' back from the control; all of it is committed together by SaveUnitOfWork.
    ''' </summary>
    Public Sub Save()
        ' DirtyEntities is checked first so an unchanged collection is never walked; inside the
        ' loop only the dirty members are queued.
        If Lien.Note.DirtyEntities.Count > 0 Then
            For Each Notes As Data.EntityClasses.NoteEntity In Lien.Note
                If Notes.IsDirty Then uow.AddForSave(Notes, Nothing, True)
            Next
        End If
        If Lien.File.DirtyEntities.Count > 0 Then
            For Each Files As Data.EntityClasses.FileEntity In Lien.File
                ' File entities pass an explicit fourth argument (recurse) to AddForSave, unlike
                ' notes and calls.
                If Files.IsDirty Then uow.AddForSave(Files, Nothing, True, True)
            Next
        End If
        If Lien.Calllog.DirtyEntities.Count > 0 Then
            For Each Calls As Data.EntityClasses.CalllogEntity In Lien.Calllog
                If Calls.IsDirty Then uow.AddForSave(Calls, Nothing, True)
            Next
        End If

        ' Trackers are queued as whole collections; each holds only children removed since the
        ' last successful save.
        If CallTracker.Count > 0 Then uow.AddCollectionForDelete(CallTracker)
        If Notetracker.Count > 0 Then uow.AddCollectionForDelete(Notetracker)
        If FileTracker.Count > 0 Then uow.AddCollectionForDelete(FileTracker)

        Try
            With UiLienDetail1
                Lien.Loannumber = .LoanNumber
                Lien.Loantype = .LoanType
                Lien.Lienamount = .LoanAmount
                Lien.Paymentaddress = .Address
                Lien.Paymentcity = .City
                Lien.Paymentstate = .State
                Lien.Paymentzip = .Zip
                Lien.Phone = .Phone
                Lien.Fax = .Fax
                Lien.Startdate = .StartDate
                Lien.Recordingdate = .RecordingDate
                Lien.Lienposition = .LienPosition
                Lien.Interestrate = .InterestRate
                Lien.Paymentamount = .PaymentAmount
                Lien.Paymentschedule = .PaymentSchedule
                Lien.Paymenttype = .PaymentType
                Lien.Prepaypenalty = .PrepayPenalty
                Lien.Loanterm = .Terms
                Lien.Balloonamount = .BalloonAmount
                Lien.Balloondate = .BalloonDate
            End With

            ' The lien is queued only when copying values from the control actually changed it, so
            ' an untouched lien adds no update.
            If Lien.IsDirty Then uow.AddForSave(Lien, Nothing, True)
            ' The SaveEntity_Click delegate runs after the lien is queued and before the commit.
            SaveEntity_Click(Lien)
            Database.SaveUnitOfWork(uow)
            ' Runs only after a successful commit; if anything above throws, the error is shown
            ' and the current unit of work and trackers are kept.
            clear()
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Lien Was Not Saved")
        End Try

    End Sub

    Private Sub frmLien_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UiLienDetail1.SaveLayout()
    End Sub

    Private Sub frmLien_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        SelectionPage(Title)
    End Sub

    ''' <summary>
    ''' Switches on the text of the selected ribbon page; a page whose text matches none of the
    ''' cases leaves the visible control unchanged.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)
        Select Case RibbonControl.SelectedPage.Text
            Case "Home"
                UiLienDetail1.BringToFront()
            Case "Calls"
                UiCalls1.BringToFront()
            Case "Attached Files"
                UiFiles1.BringToFront()
            Case "Notes"
                UiNotes1.BringToFront()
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
        Me.Close()
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        ' Deletion happens only after a Yes answer; on failure the error is shown and the form
        ' stays open.
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Lien?", "Delete Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Try
                DeleteEntity_Click(Lien)
                Me.Close()
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString(), "Deletion Error.")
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
    ''' Checks the handler again because the button can still be clicked if the visibility set in
    ''' SetFields was never applied.
    ''' </summary>
    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        If Not NewEntity_Click Is Nothing Then NewEntity_Click(Me)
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
    ''' Discards pending work and removal tracking before reloading, so edits made since the last
    ''' save are not committed later.
    ''' </summary>
    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        clear()
        SetFields()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Save()
    End Sub

    Private Sub itmPropertyLead_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyLead.ItemClick
        ' Without a linked property lead there is nothing to show, so no dialog opens.
        If Lien.Propertylead_ Is Nothing Then Exit Sub
        Dim frm As New dlgPropertyAddress(Lien.Propertylead_)
        frm.ShowDialog()
    End Sub

    Private Sub itmLender_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLender.ItemClick
        ' The dialog is given the current lender only when one exists; the lien's lender is
        ' replaced only when the user confirms with OK.
        Dim dlg As New dlgLenderInformation
        If Not Lien.Lender_ Is Nothing Then dlg.Lender = Lien.Lender_
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Lien.Lender_ = dlg.Lender
        End If
    End Sub

    ''' <summary>
    ''' Child forms opened from the calls list join this form's MDI parent and get a title naming
    ''' their source; the notes handler below does the same for notes.
    ''' </summary>
    Private Sub UiCalls1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiCalls1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Lien Call"
    End Sub

    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Lien Note"
    End Sub

    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        ' Selects the Home page first, which SelectionPage maps to the detail control, so the
        ' control being customized is the one in front.
        RibbonControl.SelectedPage = rpgHome
        UiLienDetail1.Customize()
    End Sub
End Class
