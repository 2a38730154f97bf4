' Binds a buyer entity to a detail control and several list controls, and writes the user's edits
' back through one LLBLGen unit of work. The value constructor assigns the buyer. SetFields then
' loads existing data and hands the buyer's child collections to the controls, and SetTrackers
' attaches removed-entity trackers to those same collections. Save copies the control values onto
' the buyer, queues dirty children, tracked removals and the buyer itself into a fresh unit of
' work, raises SaveEntity_Click, commits through Database.SaveUnitOfWork, and then calls Clear.
' When the form closes, each layout-aware control saves its layout.
Partial Public Class frmRehabBuyer
    Inherits frmDetail

    ''' <summary>
    ''' Unlike the other constructor, this one calls neither SetFields nor SetTrackers. The controls
    ''' keep their designer values, and no tracker is attached to the new buyer's collections.
    ''' </summary>
    Sub New()

        InitializeComponent()
        Me.Buyer = New AlneLio.RealEstate.Data.EntityClasses.BuyerEntity()

    End Sub

    Public Sub New(ByVal value As AlneLio.RealEstate.Data.EntityClasses.BuyerEntity)

        InitializeComponent()
        Buyer = value
        ' Buyer must be assigned before SetFields, which reads it throughout. The trackers go on
        ' after SetFields, onto the collections it loaded, so removed rows are deleted on Save.
        SetFields()
        SetTrackers()
    End Sub

    ''' <summary>
    ''' Each tracker collects the entities removed from its matching Buyer collection once
    ''' SetTrackers has run. Save queues the non-empty trackers for delete, and Clear empties them
    ''' after a successful commit.
    ''' </summary>
    Private ReminderTracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.ReminderEntity)
    Private ReminderContactTracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.ContactreminderEntity)
    Private NoteTracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.NoteEntity)
    Private FileTracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.FileEntity)
    Private CallTracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.CalllogEntity)

    Private CriteriaTracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.BuyercriteriaEntity)
    Private ResidenceTracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.ResidenceEntity)
    Private EmploymentTracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.EmploymentEntity)
    Private LoanTracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.LoanpacketEntity)

    ''' <summary>
    ''' Uow is new for each save
    ''' </summary>
    ''' <remarks></remarks>
    Private uow As New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2

    ''' <summary>
    ''' Track all entity member collections so when child items are removed
    ''' they will be deleted on save
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetTrackers()

        Buyer.File.RemovedEntitiesTracker = FileTracker
        Buyer.Note.RemovedEntitiesTracker = NoteTracker
        Buyer.Calllog.RemovedEntitiesTracker = CallTracker

        ' Reminders and their contact-reminder link rows each get their own tracker, so Save can
        ' queue deletes for both kinds of row.
        Buyer.ReminderCollectionViaContactreminder.RemovedEntitiesTracker = ReminderTracker
        Buyer.Contactreminder.RemovedEntitiesTracker = ReminderContactTracker


        Buyer.Buyercriteria.RemovedEntitiesTracker = CriteriaTracker
        Buyer.Residence.RemovedEntitiesTracker = ResidenceTracker

        Buyer.Employment.RemovedEntitiesTracker = EmploymentTracker

        Buyer.Loanpacket.RemovedEntitiesTracker = LoanTracker

    End Sub

    ''' <summary>
    ''' Restore columns and groupings
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLayouts()

        ' Restores what FormClosing saved for the same five controls.
        UiRehabBuyerDetail1.RestoreLayout()

        UiLoanPackets1.RestoreLayout()
        UiEmploymentList1.RestoreLayout()
        UiResidenceList1.RestoreLayout()
        UiBuyerCriteriaList1.RestoreLayout()

    End Sub

    ''' <summary>
    ''' redefine uow and clear tracker of deleted objects
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Clear()
        ' A new unit of work keeps the entities just committed from being committed again.
        ' Emptying the trackers keeps rows that are already deleted from being queued on the next
        ' Save. Clear runs only after a commit succeeds, so after a failure the trackers keep
        ' their entries for a retry.
        uow = New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2

        NoteTracker.Clear()
        CallTracker.Clear()
        FileTracker.Clear()
        ReminderTracker.Clear()
        ReminderContactTracker.Clear()

        CriteriaTracker.Clear()
        ResidenceTracker.Clear()
        EmploymentTracker.Clear()
        LoanTracker.Clear()
    End Sub

    ''' <summary>
    ''' Get data to send to form
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetFields()


        ' A new buyer has nothing stored to load. For an existing buyer, GetRehabData is called
        ' before any field or collection is read, so the controls show whatever it loads.
        If Not Buyer.IsNew Then
            Data.Builder.RehabBuyerBuilder.GetRehabData(Buyer)
        End If

        With UiRehabBuyerDetail1
            .Company = Buyer.Companyname
            .FullName = Buyer.Name
            .FirstName = Buyer.Firstname
            .LastName = Buyer.Lastname
            .Address = Buyer.Address
            .City = Buyer.City
            .State = Buyer.State
            .Zip = Buyer.Zip
            .Phone = Buyer.Phone
            .WorkPhone = Buyer.Workphone
            .Fax = Buyer.Fax
            .Mobile = Buyer.Mobile
            .Email = Buyer.Email
            .Website = Buyer.Website

            .LeadType = Buyer.Leadtype
            .PriceRange = Buyer.Pricerange
            .PaymentRange = Buyer.Monthlypayment
            .MinumumProfit = Buyer.Minimumprofit
            .DownPayment = Buyer.Downpayment
            .MonthlyIncome = Buyer.Monthlyincome
            ' The property amount is converted to Int32 for the control. Save assigns
            ' PropertyQuantity back without converting it.
            .PropertyQuantity = Convert.ToInt32(Buyer.Propertyamount)

            .SocialSecurity = Buyer.Socialsecurity
            .CreditScore = Buyer.Creditscore

        End With

        ' The controls get the buyer's own collections rather than copies made here, so edits in
        ' the grids change the entities that Save walks. Removals reach the trackers attached
        ' after SetFields.
        UiCalls1.Calls = Buyer.Calllog
        UiFiles1.DocumentList = Buyer.File
        UiNotes1.Notes = Buyer.Note

        UiLoanPackets1.Entities = Buyer.Loanpacket
        UiResidenceList1.Entities = Buyer.Residence
        UiEmploymentList1.Entities = Buyer.Employment
        UiBuyerCriteriaList1.Entities = Buyer.Buyercriteria

        UiReminder1.ReminderList = Buyer.ReminderCollectionViaContactreminder

    End Sub

    ''' <summary>
    ''' Save changes to database
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Save()

        Try
            ' A fresh unit of work is built even though Clear already makes one, because a failed
            ' Save skips Clear and would otherwise leave stale entries queued.
            uow = New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2

            ' The DirtyEntities count lets the loop be skipped when nothing changed. The loop then
            ' queues only dirty items, and passing True makes each save recurse into related
            ' entities.
            If Buyer.Note.DirtyEntities.Count > 0 Then
                For Each item As Data.EntityClasses.NoteEntity In Buyer.Note

                    If item.IsDirty Then
                        uow.AddForSave(item, True)
                    End If
                Next
            End If

            If Buyer.Calllog.DirtyEntities.Count > 0 Then
                For Each item As Data.EntityClasses.CalllogEntity In Buyer.Calllog

                    If item.IsDirty Then
                        uow.AddForSave(item, True)
                    End If
                Next
            End If


            If Buyer.File.DirtyEntities.Count > 0 Then
                For Each item As Data.EntityClasses.FileEntity In Buyer.File

                    If item.IsDirty Then
                        uow.AddForSave(item, True)
                    End If
                Next
            End If

            ' Only reminders that already exist are queued here. New reminders are left to the
            ' recursive save of the contact-reminder link rows queued next.
            For Each r As Data.EntityClasses.ReminderEntity In Buyer.ReminderCollectionViaContactreminder.DirtyEntities
                If Not r.IsNew Then uow.AddForSave(r, True)
            Next
            If Buyer.Contactreminder.DirtyEntities.Count > 0 Then
                For Each item As Data.EntityClasses.ContactreminderEntity In Buyer.Contactreminder

                    If item.IsDirty Then
                        ' This overload passes no update restriction and turns on both refetch and
                        ' recursion, so the saved link row is re-read after the commit.
                        uow.AddForSave(item, Nothing, True, True)
                    End If
                Next
            End If

            If Buyer.Buyercriteria.DirtyEntities.Count > 0 Then
                For Each item As Data.EntityClasses.BuyercriteriaEntity In Buyer.Buyercriteria

                    If item.IsDirty Then
                        uow.AddForSave(item, Nothing, True, True)
                    End If
                Next
            End If

            If Buyer.Residence.DirtyEntities.Count > 0 Then
                For Each item As Data.EntityClasses.ResidenceEntity In Buyer.Residence

                    If item.IsDirty Then
                        uow.AddForSave(item, True)
                    End If
                Next
            End If

            If Buyer.Employment.DirtyEntities.Count > 0 Then
                For Each item As Data.EntityClasses.EmploymentEntity In Buyer.Employment

                    If item.IsDirty Then
                        uow.AddForSave(item, True)
                    End If
                Next
            End If

            If Buyer.Loanpacket.DirtyEntities.Count > 0 Then
                For Each item As Data.EntityClasses.LoanpacketEntity In Buyer.Loanpacket

                    If item.IsDirty Then
                        uow.AddForSave(item, Nothing, True, True)
                    End If
                Next
            End If

            ' Deletes are queued only for trackers that have collected removals since the last
            ' successful save.
            If LoanTracker.Count > 0 Then
                uow.AddCollectionForDelete(LoanTracker)
            End If

            If ResidenceTracker.Count > 0 Then
                uow.AddCollectionForDelete(ResidenceTracker)
            End If

            If EmploymentTracker.Count > 0 Then
                uow.AddCollectionForDelete(EmploymentTracker)
            End If

            If CriteriaTracker.Count > 0 Then
                uow.AddCollectionForDelete(CriteriaTracker)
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

            ' The control values must be copied onto the buyer before the IsDirty test below.
            ' Otherwise edits made only in the detail control would never queue the buyer.
            With UiRehabBuyerDetail1
                Buyer.Companyname = .Company
                Buyer.Name = .FullName
                Buyer.Firstname = .FirstName
                Buyer.Lastname = .LastName

                Buyer.Address = .Address
                Buyer.City = .City
                Buyer.State = .State
                Buyer.Zip = .Zip

                Buyer.Phone = .Phone
                Buyer.Workphone = .WorkPhone
                Buyer.Fax = .Fax
                Buyer.Mobile = .Mobile
                Buyer.Email = .Email

                Buyer.Website = .Website

                Buyer.Leadtype = .LeadType
                Buyer.Pricerange = .PriceRange
                Buyer.Monthlypayment = .PaymentRange
                Buyer.Minimumprofit = .MinumumProfit
                Buyer.Downpayment = .DownPayment
                Buyer.Monthlyincome = .MonthlyIncome
                Buyer.Propertyamount = .PropertyQuantity

                Buyer.Socialsecurity = .SocialSecurity
                Buyer.Creditscore = .CreditScore

            End With


            ' The buyer is queued last, with refetch and recursion, using the same overload as the
            ' link rows.
            If Buyer.IsDirty Then
                uow.AddForSave(Buyer, Nothing, True, True)
            End If

            ' The handler is called only when it is assigned, and it receives the buyer with the
            ' form values already copied in. If it throws, nothing is committed and the catch
            ' below reports the error.
            If SaveEntity_Click IsNot Nothing Then SaveEntity_Click(Buyer)

            ' If the commit throws, Clear is skipped, so the trackers and the buyer's dirty state
            ' remain for another attempt.
            Database.SaveUnitOfWork(uow)
            Clear()
        Catch ex As Exception
            ' The exception text is shown to the user and not rethrown, so whoever calls Save
            ' cannot tell whether the save succeeded.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Buyer Was Not Saved")
        End Try

    End Sub


    Private Sub frmRehabBuyer_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saves the layouts of the five controls that SetLayouts restores.
        UiRehabBuyerDetail1.SaveLayout()


        UiLoanPackets1.SaveLayout()
        UiEmploymentList1.SaveLayout()
        UiResidenceList1.SaveLayout()
        UiBuyerCriteriaList1.SaveLayout()

    End Sub
    ''' <summary>
    ''' Passes the title raised by SelectionPage_Changed on to SelectionPage.
    ''' </summary>
    Private Sub frmBuyer_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        SelectionPage(Title)
    End Sub
End Class
