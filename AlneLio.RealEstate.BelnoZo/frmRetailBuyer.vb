' Edits one retail buyer: the form's detail panel and list panels show the buyer's fields and
' child collections, and Save writes every change back in a single unit of work. Each constructor
' loads the buyer into the panels and then hooks a tracker collection to each child collection, so
' rows removed in the lists are kept for deletion. Save gathers the dirty children, the tracked
' removals and the buyer itself into the shared unit of work. It commits them through Database,
' then Clear starts a fresh unit of work and empties the trackers for the next round of edits.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses

Public Partial Class frmRetailBuyer
    Inherits frmDetail

    ''' <summary>
    ''' One tracker per child collection; once SetTrackers runs, entities removed from the matching
    ''' Buyer collection are collected here until Save queues them for delete and Clear empties
    ''' them.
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
    ''' Shared between Save, which fills it, and Clear, which replaces it once a commit has
    ''' succeeded.
    ''' </summary>
    Private uow As New UnitOfWork2
    ''' <summary>
    ''' Starts a blank buyer; because it is new, SetFields skips loading stored data.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' SetFields fills the detail panel from the new buyer and binds the list panels to the new
        ' buyer's collections.
        Buyer = New BuyerEntity
        SetLayouts()
        SetFields()
        SetTrackers()

    End Sub

    ''' <summary>
    ''' Edits an existing buyer; SetFields loads its stored related data before the panels are
    ''' filled.
    ''' </summary>
    Public Sub New(ByVal value As BuyerEntity)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Buyer = value
        SetLayouts()
        SetFields()
        SetTrackers()
    End Sub

    ''' <summary>
    ''' Runs after SetFields, so each tracker is hooked to the collection instances the list panels
    ''' were just bound to.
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
    ''' Restores saved grid and panel layouts; the closing handler saves the same five controls.
    ''' </summary>
    Private Sub SetLayouts()
        UiRetailBuyerDetail1.RestoreLayout()
        UiLoanPackets1.RestoreLayout()
        UiEmploymentList1.RestoreLayout()
        UiResidenceList1.RestoreLayout()
        UiBuyerCriteriaList1.RestoreLayout()
    End Sub

    ''' <summary>
    ''' Called only after a successful commit; emptying the trackers keeps entities already deleted
    ''' from being queued for delete again on the next Save.
    ''' </summary>
    Private Sub Clear()
        ' A fresh unit of work means the next Save starts with no queued saves or deletes.
        uow = New UnitOfWork2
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

        ' Only a stored buyer has related data to fetch; a new buyer keeps its empty collections.
        If Buyer.IsNew = False Then
            RealEstate.Data.Builder.RetailBuyerBuilder.GetRetailBuyerData(Buyer)
        End If

        With UiRetailBuyerDetail1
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
            .MoveInDate = Buyer.Moveindate
        End With
        ' The list panels get the buyer's own collections, not copies, so edits made in them show
        ' up directly in Buyer's collections that Save scans.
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
    ''' Queues changed children first, then removed children, then copies the detail panel into
    ''' Buyer and queues it if changed, and commits everything in one call.
    ''' </summary>
    Public Sub Save()
        Try
            ' The DirtyEntities count lets an unchanged collection skip its loop; inside, each
            ' entity is still checked, so only changed ones are queued.
            If Buyer.Note.DirtyEntities.Count > 0 Then
                Dim a As NoteEntity
                For Each a In Buyer.Note
                    If a.IsDirty Then
                        uow.AddForSave(a, True)
                    End If
                Next
                a = Nothing
            End If
            If Buyer.Calllog.DirtyEntities.Count > 0 Then
                Dim a As CalllogEntity
                For Each a In Buyer.Calllog
                    If a.IsDirty Then
                        uow.AddForSave(a, True)
                    End If
                Next
                a = Nothing
            End If
            If Buyer.File.DirtyEntities.Count > 0 Then
                Dim a As FileEntity
                For Each a In Buyer.File
                    If a.IsDirty Then
                        uow.AddForSave(a, True)
                    End If
                Next
                a = Nothing
            End If
            If Buyer.Contactreminder.DirtyEntities.Count > 0 Then
                Dim a As ContactreminderEntity
                For Each a In Buyer.Contactreminder
                    If a.IsDirty Then
                        ' This overload passes no restriction, asks for a refetch and saves
                        ' recursively, so entities related to each contact reminder are written
                        ' with it.
                        uow.AddForSave(a, Nothing, True, True)
                    End If
                Next
                a = Nothing
            End If
            If Buyer.ReminderCollectionViaContactreminder.DirtyEntities.Count > 0 Then
                Dim a As ReminderEntity
                For Each a In Buyer.ReminderCollectionViaContactreminder
                    ' New reminders are not queued here, so a new one is written only if the
                    ' recursive save of a contact reminder above reaches it.
                    If a.IsDirty AndAlso Not a.IsNew Then
                        uow.AddForSave(a, True)
                    End If
                Next
                a = Nothing
            End If
            If Buyer.Buyercriteria.DirtyEntities.Count > 0 Then
                Dim a As BuyercriteriaEntity
                For Each a In Buyer.Buyercriteria
                    If a.IsDirty Then
                        uow.AddForSave(a, Nothing, True, True)
                    End If
                Next
                a = Nothing
            End If
            If Buyer.Residence.DirtyEntities.Count > 0 Then
                Dim a As ResidenceEntity
                For Each a In Buyer.Residence
                    If a.IsDirty Then
                        uow.AddForSave(a, True)
                    End If
                Next
                a = Nothing
            End If
            If Buyer.Employment.DirtyEntities.Count > 0 Then
                Dim a As EmploymentEntity
                For Each a In Buyer.Employment
                    If a.IsDirty Then
                        uow.AddForSave(a, True)
                    End If
                Next
                a = Nothing
            End If
            If Buyer.Loanpacket.DirtyEntities.Count > 0 Then
                Dim a As LoanpacketEntity
                For Each a In Buyer.Loanpacket
                    If a.IsDirty Then
                        uow.AddForSave(a, Nothing, True, True)
                    End If
                Next
                a = Nothing
            End If
            ' Each tracker holds entities the user removed from a list; empty trackers are
            ' skipped.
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
            ' The detail panel's values are copied back only now, so the IsDirty test below sees
            ' edits made there.
            With UiRetailBuyerDetail1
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
                Buyer.Moveindate = .MoveInDate
            End With
            ' An unchanged buyer is not queued itself; its changed children above are still saved.
            If Buyer.IsDirty Then
                uow.AddForSave(Buyer, True)
            End If

            ' The callback receives the buyer with the panel values already applied, before
            ' anything is written to the database.
            If SaveEntity_Click IsNot Nothing Then SaveEntity_Click(Buyer)
            ' All queued saves and deletes go to the database in this one call.
            Database.SaveUnitOfWork(uow)
            Clear()
        Catch ex As Exception
            ' On any failure, Clear is skipped, so the unit of work and trackers keep what was
            ' queued; the full exception text is shown to the user.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Buyer Was Not Saved")
        End Try
    End Sub

    ''' <summary>
    ''' Stores the layouts of the same controls SetLayouts restores, so the next form opens with
    ''' them.
    ''' </summary>
    Private Sub frmRetailBuyer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UiRetailBuyerDetail1.SaveLayout()
        UiLoanPackets1.SaveLayout()
        UiEmploymentList1.SaveLayout()
        UiResidenceList1.SaveLayout()
        UiBuyerCriteriaList1.SaveLayout()

    End Sub

    ''' <summary>
    ''' Passes the selected page title on to SelectionPage.
    ''' </summary>
    Private Sub frmBuyer_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        SelectionPage(Title)
    End Sub
End Class
