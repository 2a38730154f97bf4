' Partial form class for editing a buyer together with its notes, call logs, files, reminders,
' criteria, residences, employment records and loan packets. A constructor either starts a new
' buyer or takes an existing one. It then restores the grid layouts, loads and binds the data, and
' attaches removal trackers to each child collection. Save queues dirty children, tracked
' deletions and the buyer itself on one shared unit of work and commits it in a single call. Clear
' then replaces the unit of work and empties the trackers, and layouts are written back when the
' form closes.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.BelnoZo.Functions
Imports SD.LLBLGen.Pro.ORMSupportClasses

Partial Public Class frmWorkEquity : Inherits frmDetail

#Region "Class Variables"

    ''' <summary>
    ''' Once SetTrackers has attached them, each tracker collects the entities removed from the
    ''' matching buyer collection; Save queues them for deletion and Clear empties them after a
    ''' commit.
    ''' </summary>
    Private ReminderTracker As New EntityCollection(Of ReminderEntity)
    Private ReminderContactTracker As New EntityCollection(Of ContactreminderEntity)
    Private NoteTracker As New EntityCollection(Of NoteEntity)
    Private FileTracker As New EntityCollection(Of FileEntity)
    Private CallTracker As New EntityCollection(Of CalllogEntity)
    Private CriteriaTracker As New EntityCollection(Of BuyercriteriaEntity)
    Private ResidenceTracker As New EntityCollection(Of ResidenceEntity)
    Private EmploymentTracker As New EntityCollection(Of EmploymentEntity)
    Private LoanTracker As New EntityCollection(Of LoanpacketEntity)

    ''' <summary>
    ''' A single unit of work gathers every save and delete for one Save call; Clear replaces it
    ''' after a successful commit so queued work is not sent twice.
    ''' </summary>
    Private uow As New UnitOfWork2

#End Region

#Region "Initialize"

    ' To Be used when creating a new buyer
    Public Sub New()

        MyBase.New()

        'This call is required by the designer.
        InitializeComponent()

        ' A new buyer has nothing in the database, so SetFields is skipped and the detail control
        ' keeps its own defaults.
        Buyer = New BuyerEntity

        SetLayouts()
        SetTrackers()
    End Sub

    ' Used when the buyer has already been created.
    Public Sub New(ByVal value As BuyerEntity)

        MyBase.New()

        'This call is required by the designer.
        InitializeComponent()

        Buyer = value

        SetLayouts()
        ' Trackers are attached only after SetFields has loaded the buyer's data, so removals are
        ' recorded from the loaded state onward.
        SetFields()
        SetTrackers()
    End Sub

    ''' <summary>
    ''' With LLBLGen, an entity removed from a collection that has a RemovedEntitiesTracker is added
    ''' to that tracker; this requires Buyer to be assigned first.
    ''' </summary>
    Private Sub SetTrackers()

        Buyer.File.RemovedEntitiesTracker = FileTracker
        Buyer.Note.RemovedEntitiesTracker = NoteTracker
        Buyer.Calllog.RemovedEntitiesTracker = CallTracker
        Buyer.ReminderCollectionViaContactreminder.RemovedEntitiesTracker = ReminderTracker
        Buyer.Contactreminder.RemovedEntitiesTracker = ReminderContactTracker
        Buyer.Buyercriteria.RemovedEntitiesTracker = CriteriaTracker
        Buyer.Residence.RemovedEntitiesTracker = ResidenceTracker
        Buyer.Employment.RemovedEntitiesTracker = EmploymentTracker
        Buyer.Loanpacket.RemovedEntitiesTracker = LoanTracker

    End Sub

    ''' <summary>
    ''' Restores saved grid layouts; FormClosing writes them back with SaveLayout.
    ''' </summary>
    Private Sub SetLayouts()
        UiWorkEquityBuyerDetail1.RestoreLayout()
        UiLoanPackets1.RestoreLayout()
        UiEmploymentList1.RestoreLayout()
        UiResidenceList1.RestoreLayout()
        UiBuyerCriteriaList1.RestoreLayout()
    End Sub

    ''' <summary>
    ''' Runs only after a successful commit; without it the next Save would resubmit the old unit of
    ''' work and repeat its deletions.
    ''' </summary>
    Private Sub Clear()
        ' Create New Unit Of Work
        uow = New UnitOfWork2

        ' Reset Trackers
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

    Protected Overrides Sub SetFields()
        ' Only a buyer that already exists in the database has related data to fetch through the
        ' builder.
        If Buyer.IsNew = False Then Builder.WorkEquityBuilder.GetWorkEquityData(Buyer)

        With UiWorkEquityBuyerDetail1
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
            .LeadType = Buyer.Leadtype
            .PriceRange = Buyer.Pricerange
            .PaymentRange = Buyer.Monthlypayment
            .DownPayment = Buyer.Downpayment
            .MonthlyIncome = Buyer.Monthlyincome
            .SocialSecurity = Buyer.Socialsecurity
            .CreditScore = Buyer.Creditscore
            .WorkType = Buyer.Worktype
        End With

        ' The controls receive the buyer's own collections, so edits made in them show up as dirty
        ' or removed entities that Save scans.
        UiCalls1.Calls = Buyer.Calllog
        UiFiles1.DocumentList = Buyer.File
        UiNotes1.Notes = Buyer.Note
        UiLoanPackets1.Entities = Buyer.Loanpacket
        UiResidenceList1.Entities = Buyer.Residence
        UiEmploymentList1.Entities = Buyer.Employment
        UiBuyerCriteriaList1.Entities = Buyer.Buyercriteria
        UiReminder1.ReminderList = Buyer.ReminderCollectionViaContactreminder

    End Sub

#End Region

#Region "Database Interaction"

    Public Sub Save()
        Try
            ' Commit Child Entities
            If Buyer.Note.DirtyEntities.Count > 0 Then
                Dim entity As NoteEntity
                For Each entity In Buyer.Note
                    ' The DirtyEntities count only gates the loop; the whole collection is still
                    ' walked, and the IsDirty check picks out the entities to queue. True requests
                    ' a refetch after the save.
                    If entity.IsDirty Then uow.AddForSave(entity, True)
                Next
                entity = Nothing
            End If

            If Buyer.Calllog.DirtyEntities.Count > 0 Then
                Dim entity As CalllogEntity
                For Each entity In Buyer.Calllog
                    If entity.IsDirty Then uow.AddForSave(entity, True)
                Next
                entity = Nothing
            End If

            If Buyer.File.DirtyEntities.Count > 0 Then
                Dim entity As FileEntity
                For Each entity In Buyer.File
                    If entity.IsDirty Then uow.AddForSave(entity, True)
                Next
                entity = Nothing
            End If

            ' Only existing reminders are queued directly; new ones are left to the recursive
            ' Contactreminder saves below.
            For Each r As ReminderEntity In Buyer.ReminderCollectionViaContactreminder.DirtyEntities
                If Not r.IsNew Then uow.AddForSave(r, True)
            Next
            If Buyer.Contactreminder.DirtyEntities.Count > 0 Then
                Dim entity As ContactreminderEntity
                For Each entity In Buyer.Contactreminder
                    ' The four-argument overload passes no restriction, refetch true and recurse
                    ' true, so related entities are saved along with each link.
                    If entity.IsDirty Then uow.AddForSave(entity, Nothing, True, True)
                Next
                entity = Nothing
            End If

            If Buyer.Buyercriteria.DirtyEntities.Count > 0 Then
                Dim entity As BuyercriteriaEntity
                For Each entity In Buyer.Buyercriteria
                    If entity.IsDirty Then uow.AddForSave(entity, Nothing, True, True)
                Next
                entity = Nothing
            End If

            If Buyer.Residence.DirtyEntities.Count > 0 Then
                Dim entity As ResidenceEntity
                For Each entity In Buyer.Residence
                    If entity.IsDirty Then uow.AddForSave(entity, True)
                Next
                entity = Nothing
            End If

            If Buyer.Employment.DirtyEntities.Count > 0 Then
                Dim entity As EmploymentEntity
                For Each entity In Buyer.Employment
                    If entity.IsDirty Then uow.AddForSave(entity, True)
                Next
                entity = Nothing
            End If

            If Buyer.Loanpacket.DirtyEntities.Count > 0 Then
                Dim entity As LoanpacketEntity
                For Each entity In Buyer.Loanpacket
                    If entity.IsDirty Then uow.AddForSave(entity, Nothing, True, True)
                Next
                entity = Nothing
            End If

            ' Commit Deletions
            If LoanTracker.Count() > 0 Then uow.AddCollectionForDelete(LoanTracker)
            ' Each tracker holds only removals made since the last Clear, so an empty tracker
            ' queues nothing.
            If ResidenceTracker.Count() > 0 Then uow.AddCollectionForDelete(ResidenceTracker)
            If EmploymentTracker.Count() > 0 Then uow.AddCollectionForDelete(EmploymentTracker)
            If CriteriaTracker.Count() > 0 Then uow.AddCollectionForDelete(CriteriaTracker)
            If ReminderTracker.Count() > 0 Then uow.AddCollectionForDelete(ReminderTracker)
            If NoteTracker.Count() > 0 Then uow.AddCollectionForDelete(NoteTracker)
            If CallTracker.Count() > 0 Then uow.AddCollectionForDelete(CallTracker)
            If FileTracker.Count() > 0 Then uow.AddCollectionForDelete(FileTracker)
            If ReminderContactTracker.Count > 0 Then uow.AddCollectionForDelete(ReminderContactTracker)

            ' Set the Buyer Fields
            With UiWorkEquityBuyerDetail1
                ' UI values are copied back only at save time; Buyer.IsDirty below depends on this
                ' copy to detect edits.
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
                Buyer.Leadtype = .LeadType
                Buyer.Pricerange = .PriceRange
                Buyer.Monthlypayment = .PaymentRange
                Buyer.Downpayment = .DownPayment
                Buyer.Monthlyincome = .MonthlyIncome
                Buyer.Socialsecurity = .SocialSecurity
                Buyer.Creditscore = .CreditScore
                Buyer.Worktype = .WorkType
            End With

            ' add to UOW
            If Buyer.IsDirty Then uow.AddForSave(Buyer, Nothing, True, True)
            ' When a handler is attached, it receives the buyer before the commit and sees unsaved
            ' values; an exception it throws skips the commit and reaches the Catch.
            If Me.SaveEntity_Click IsNot Nothing Then Me.SaveEntity_Click(Buyer)

            ' commit UOW
            Database.SaveUnitOfWork(uow)

            ' Create a new UOW
            Clear()

        Catch ex As Exception
            ' On any failure the full exception text is shown and Clear is not reached, so the
            ' unit of work and trackers keep their queued entries for the next attempt.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Buyer Was Not Saved")
        End Try
    End Sub

#End Region

#Region "Layout"

    ''' <summary>
    ''' Persists the layouts that SetLayouts restores when the form is next opened.
    ''' </summary>
    Private Sub frmWorkEquity_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UiWorkEquityBuyerDetail1.SaveLayout()
        UiLoanPackets1.SaveLayout()
        UiEmploymentList1.SaveLayout()
        UiResidenceList1.SaveLayout()
        UiBuyerCriteriaList1.SaveLayout()
    End Sub

#End Region

#Region "Page Navigation"

    ''' <summary>
    ''' Passes the selected page title on to SelectionPage.
    ''' </summary>
    Private Sub frmBuyer_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        SelectionPage(Title)
    End Sub

#End Region

End Class
