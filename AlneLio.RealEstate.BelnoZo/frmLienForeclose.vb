' Edits one lien record in a ribbon form whose panels each show part of a LienEntity: loan terms,
' auction and attorney data, the short-sale package, notes, calls and attached files. SetFields
' copies the entity into the panels. Save copies the panels back, queues each dirty child entity
' and everything held by the four removal trackers into one UnitOfWork2, hands the lien to the
' SaveEntity_Click delegate and commits. SetTrackers hooks the trackers to the lien's child
' collections so that rows removed in the panels are deleted on the next save. clear() empties the
' trackers and starts a fresh unit of work after a successful save or a refresh, and most ribbon
' handlers forward to the panel that owns the action.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraEditors

Public Class frmLienForeclose
#Region "Properties"
    ''' <summary>
    ''' The lien being edited; every panel binding, tracker hookup and save in the form goes through
    ''' this one instance.
    ''' </summary>
    Private Lien As LienEntity
    ''' <summary>
    ''' Collects saves and deletes for the lien and its children so that they commit together in
    ''' Save; clear() replaces it after a commit or on refresh.
    ''' </summary>
    Private uow As New UnitOfWork2

    ''' <summary>
    ''' Receives notes removed from Lien.Note once SetTrackers has run, and Save queues its contents
    ''' for deletion; the next three trackers do the same for files, calls and short-sale forms.
    ''' </summary>
    Private Notetracker As New HelperClasses.EntityCollection(Of NoteEntity)
    Private FileTracker As New HelperClasses.EntityCollection(Of FileEntity)
    Private CallTracker As New HelperClasses.EntityCollection(Of CalllogEntity)
    Private ShortSaleTracker As New HelperClasses.EntityCollection(Of ShortsaleformEntity)

    Public Sub New()
        InitializeComponent()
        ' A blank lien skips SetFields, so the panels keep their designer defaults until the user
        ' types.
        Lien = New LienEntity
        SetTrackers()
    End Sub

    Public Sub New(ByVal value As LienEntity)
        InitializeComponent()
        Lien = value
        ' SetFields runs before SetTrackers here, so the trackers attach to the child collections
        ' as they stand after the panels have been filled.
        SetFields()
        SetTrackers()
    End Sub


    Public Property LienLead() As LienEntity
        Get
            Return Lien
        End Get
        Set(ByVal Value As LienEntity)
            ' Assigning replaces the entity without calling SetFields or SetTrackers, so the
            ' panels and trackers stay set up for the entity they were given earlier.
            Lien = Value
        End Set
    End Property
    Public Sub SetPropertyInvisible()
        Me.itmPropertyLead.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

    End Sub
    Public Sub SetLenderInvisible()
        Me.itmLender.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub
#End Region


    Private Sub clear()
        ' Emptying the trackers after a commit stops rows that are already deleted from being
        ' queued for delete again by the next Save.
        Notetracker.Clear()
        CallTracker.Clear()
        FileTracker.Clear()
        ShortSaleTracker.Clear()
        ' A fresh unit of work drops everything queued, so a refresh also discards pending child
        ' saves and deletes.
        uow = New UnitOfWork2
    End Sub

    Private Sub SetTrackers()
        ' With a RemovedEntitiesTracker set, entities removed from the collection are collected in
        ' the tracker; without it, Save would have nothing to delete.
        Lien.Note.RemovedEntitiesTracker = Notetracker
        Lien.File.RemovedEntitiesTracker = FileTracker
        Lien.Calllog.RemovedEntitiesTracker = CallTracker
        Lien.Shortsaleform.RemovedEntitiesTracker = ShortSaleTracker
    End Sub

    Protected Overrides Sub SetFields()
        If Not Lien.IsNew Then

            ' An existing lien is passed to Builder.LienBuilder.GetLien before its values are read
            ' into the panels; a new lien is shown as it was constructed.
            Builder.LienBuilder.GetLien(Lien)

        End If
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
        With UiAuctionDetail1
            .AuctionDate = Lien.Auctiondate
            .AuctionAmount = Lien.Auctionamount
            .NOD = Lien.Nod
            .Book = Lien.Bookliber
            .LiberPage = Lien.Bookpage
            .WinningBidAmount = Lien.Auctionwinningamount
            .WinningBidder = Lien.Auctionwinnername
            .RedemptionDate = Lien.Redemptiondate
            ' Bpoamount is held as a string; CDec converts it for the decimal editor using the
            ' current culture; a lien with none shows 0.
            .BPOAmount = If(Lien.Bpoamount = "", 0D, CDec(Lien.Bpoamount))
            .BPOContact = Lien.Bpocontact
            .BPOPhone = Lien.Bpocontactphone
            .AttorneyAddress = Lien.Attorneyaddress
            .AttorneyCaseNumber = Lien.Attorneycasenumber
            .AttorneyCity = Lien.Attorneycity
            .AttorneyContact = Lien.Attorneycontact
            .AttorneyDivision = Lien.Attorneydivision
            .AttorneyEmail = Lien.Attorneyemail
            .AttorneyFax = Lien.Attorneyfax
            .AttorneyPhone = Lien.Attorneyphone
            .AttorneyFirmName = Lien.Attorneyfirm
            .AttorneyState = Lien.Attorneystate
            .AttorneyZip = Lien.Attorneyzip
        End With
        With UiShortSalePackage1
            .DateCollected = Lien.Datecollected
            .SubmittedDate = Lien.Submitteddate
            .DiscountAmount = Lien.Discountamount
            .OfferAmount = Lien.Payoffamount
            .PayoffDate = Lien.Payoffdate
            .CounterOffer = Lien.Counteroffer
            .CounterDate = Lien.Counterdate
            .AcceptanceDate = Lien.Acceptancedate
            .OfferDescription = Lien.Offerdescription
            .ShortSaleForms = Lien.Shortsaleform
        End With


        UiNotes1.Notes = Lien.Note
        UiCalls1.Calls = Lien.Calllog
        UiFiles1.DocumentList = Lien.File
        ' Pairs with SaveLayout in FormClosing, so the lien panel reopens with the layout it had
        ' when the form last closed.
        UiLienDetail1.RestoreLayout()

        ' When no handler is set for new entities the New button is hidden, and itmNew_ItemClick
        ' checks for Nothing again before it invokes the handler.
        If NewEntity_Click Is Nothing Then
            Me.itmNew.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        End If

    End Sub

    
#Region "Save Delete Refresh"
    Public Sub Save()
        Dim Attorney As ShortsaleformEntity
        ' The Count check skips the walk when nothing in the collection changed, and each entity
        ' is still tested so that clean rows are not queued. The loop variable is named Attorney
        ' but holds short-sale forms.
        If Lien.Shortsaleform.DirtyEntities.Count > 0 Then
            For Each Attorney In Lien.Shortsaleform
                If Attorney.IsDirty Then
                    ' The arguments are restriction, refetch after save and recurse; short-sale
                    ' forms and files pass recurse explicitly, while notes and calls use the
                    ' three-argument overload.
                    uow.AddForSave(Attorney, Nothing, True, True)
                End If
            Next
        End If
        Dim note As NoteEntity
        If Lien.Note.DirtyEntities.Count > 0 Then
            For Each note In Lien.Note
                If note.IsDirty Then
                    uow.AddForSave(note, Nothing, True)
                End If
            Next
        End If
        Dim f As FileEntity
        If Lien.File.DirtyEntities.Count > 0 Then
            For Each f In Lien.File
                If f.IsDirty Then
                    uow.AddForSave(f, Nothing, True, True)
                End If
            Next
        End If

        Dim c As CalllogEntity
        If Lien.Calllog.DirtyEntities.Count > 0 Then
            For Each c In Lien.Calllog
                If c.IsDirty Then
                    uow.AddForSave(c, Nothing, True)
                End If
            Next
        End If

        ' Deletes are queued before the Try, so they stay in uow even if copying the panels back
        ' fails.
        If ShortSaleTracker.Count > 0 Then uow.AddCollectionForDelete(ShortSaleTracker)
        If CallTracker.Count > 0 Then uow.AddCollectionForDelete(CallTracker)
        If Notetracker.Count > 0 Then uow.AddCollectionForDelete(Notetracker)
        If FileTracker.Count > 0 Then uow.AddCollectionForDelete(FileTracker)

        Try
            ' Reverse of SetFields: each panel value is written back to the matching entity field.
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
            With UiAuctionDetail1
                Lien.Auctiondate = .AuctionDate
                Lien.Auctionamount = .AuctionAmount
                Lien.Nod = .NOD
                Lien.Bookliber = .Book
                Lien.Bookpage = .LiberPage
                Lien.Auctionwinningamount = .WinningBidAmount
                Lien.Auctionwinnername = .WinningBidder
                Lien.Redemptiondate = .RedemptionDate
                ' CStr uses the current culture, matching the CDec in SetFields; for example,
                ' 1500.5 is stored as "1500.5" under a culture with a dot decimal separator and is
                ' read back as 1500.5.
                Lien.Bpoamount = CStr(.BPOAmount)
                Lien.Bpocontact = .BPOContact
                Lien.Bpocontactphone = .BPOPhone
                Lien.Attorneyaddress = .AttorneyAddress
                Lien.Attorneycasenumber = .AttorneyCaseNumber
                Lien.Attorneycity = .AttorneyCity
                Lien.Attorneycontact = .AttorneyContact
                Lien.Attorneydivision = .AttorneyDivision
                Lien.Attorneyemail = .AttorneyEmail
                Lien.Attorneyfax = .AttorneyFax
                Lien.Attorneyphone = .AttorneyPhone
                Lien.Attorneyfirm = .AttorneyFirmName
                Lien.Attorneystate = .AttorneyState
                Lien.Attorneyzip = .AttorneyZip
            End With
            With UiShortSalePackage1
                Lien.Datecollected = .DateCollected
                Lien.Submitteddate = .SubmittedDate
                Lien.Discountamount = .DiscountAmount
                Lien.Payoffamount = .OfferAmount
                Lien.Payoffdate = .PayoffDate
                Lien.Counteroffer = .CounterOffer
                Lien.Counterdate = .CounterDate
                Lien.Acceptancedate = .AcceptanceDate
                Lien.Offerdescription = .OfferDescription
            End With
            ' The lien itself is queued only if one of its fields changed; its children were
            ' queued one by one above.
            If Lien.IsDirty Then uow.AddForSave(Lien, Nothing, True)
            ' This call comes before the commit and, unlike NewEntity_Click, has no Nothing check;
            ' a Nothing delegate or a handler that throws ends up in the Catch before
            ' Database.SaveUnitOfWork writes anything.
            SaveEntity_Click.Invoke(Lien)
            Database.SaveUnitOfWork(uow)
            ' Reached only after a successful commit; on failure uow and the trackers keep what
            ' was queued, and a later Save adds the same work to them again.
            clear()
        Catch ex As Exception
            ' The full exception text is shown, and the form stays open with the user's edits in
            ' place.
            XtraMessageBox.Show(ex.ToString, "Lien Was Not Saved")
        End Try
    End Sub

  

#End Region


#Region "frmLienForeclose"



    Private Sub frmLienForeclose_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UiLienDetail1.SaveLayout()
    End Sub

    Private Sub frmLien_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        SelectionPage(Title)
    End Sub

    ''' <summary>
    ''' The Title argument is not used; the branch follows the caption of the selected ribbon page,
    ''' so the captions must match these strings exactly. A caption that matches none of them leaves
    ''' the current panel in front.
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
            Case "Auction"
                UiAuctionDetail1.BringToFront()
            Case "Shortsale Package"
                UiShortSalePackage1.BringToFront()
        End Select
    End Sub
#End Region


    Private Sub itmDocNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDocNew.ItemClick
        ' The document items act on the short-sale package panel, not on the attached-files panel,
        ' which has its own itmFile handlers.
        UiShortSalePackage1.DocumentNew()
    End Sub

    Private Sub itmDocOpenContent_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDocOpenContent.ItemClick
        UiShortSalePackage1.DocumentOpen()
    End Sub

    Private Sub itmDocSaveAs_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDocSaveAs.ItemClick
        UiShortSalePackage1.DocumentSaveAs()
    End Sub

    Private Sub itmDocDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDocDelete.ItemClick
        UiShortSalePackage1.DocumentDelete()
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
        ' Nothing happens unless the user answers Yes.
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Lien?", "Delete Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Try
                ' DeleteEntity_Click performs the delete, and the form closes only if it returns
                ' without throwing; otherwise the error is shown and the form stays open.
                DeleteEntity_Click.Invoke(Lien)
                Me.Close()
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
            ' The handler receives the form itself, not the lien.
            NewEntity_Click.Invoke(Me)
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

    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        ' Clearing first drops any queued saves and deletes, then SetFields fills the panels
        ' again, calling GetLien first for an existing lien.
        clear()
        SetFields()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Save()
    End Sub
    Private Sub itmPropertyLead_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyLead.ItemClick
        ' With no property lead attached there is nothing to show, so the dialog is not opened.
        If Lien.Propertylead_ Is Nothing Then Exit Sub
        'current PropertyLead attachment

        Dim PR As New dlgPropertyAddress(Lien.Propertylead_)
        PR.ShowDialog()

    End Sub
    Private Sub itmLender_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLender.ItemClick
        'setup dialog
        Dim L As New dlgLenderInformation
        ' The dialog starts from the current lender when one is attached.
        If Lien.Lender_ IsNot Nothing Then L.Lender = Lien.Lender_

        If L.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Only OK assigns the chosen lender; until Save runs, the change exists only on the
            ' entity.
            Lien.Lender_ = L.Lender
        End If
    End Sub
    Private Sub itmLossMitigation_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLossMitigation.ItemClick
        'setup dialog
        'current LossMitigation attachment
        Dim L As New dlgLossMitigation(Lien)
        ' The dialog gets the lien itself, and this form does nothing with the dialog result.
        L.ShowDialog()

    End Sub
    Private Sub UiCalls1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiCalls1.OpenNote_Click
        ' An opened call form becomes a child of this form's MDI parent, so it sits beside this
        ' form rather than inside it.
        frm.MdiParent = Me.MdiParent
        frm.Text = "Lien Call"
    End Sub

    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        ' Same setup as for calls, with a caption for notes.
        frm.MdiParent = Me.MdiParent
        frm.Text = "Lien Note"
    End Sub

End Class
