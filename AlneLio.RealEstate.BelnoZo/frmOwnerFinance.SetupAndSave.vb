' Loads a buyer entity into a detail control and several list controls, and writes the buyer and
' its child records back to the database in one unit of work. Both constructors restore the
' control layouts, fill the controls from the buyer, and then hook each child collection to a
' private tracker collection. Save queues changed children, tracked removals and the buyer itself
' on the shared unit of work, commits it in one call, and then Clear replaces the unit of work and
' empties the trackers. Layouts restored at construction are saved again when the form closes.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Partial Public Class frmOwnerFinance
    Inherits AlneLio.RealEstate.BelnoZo.frmDetail

    ''' <summary>
    ''' Each tracker is set as the RemovedEntitiesTracker of one of the buyer's child collections,
    ''' so entities removed from that collection collect here until Save queues them for deletion.
    ''' </summary>
    Private ReminderTracker As EntityCollection(Of ReminderEntity) = New EntityCollection(Of ReminderEntity)
    Private ReminderContactTracker As EntityCollection(Of ContactreminderEntity) = New EntityCollection(Of ContactreminderEntity)
    Private NoteTracker As EntityCollection(Of NoteEntity) = New EntityCollection(Of NoteEntity)
    Private FileTracker As EntityCollection(Of FileEntity) = New EntityCollection(Of FileEntity)
    Private CallTracker As EntityCollection(Of CalllogEntity) = New EntityCollection(Of CalllogEntity)
    Private CriteriaTracker As EntityCollection(Of BuyercriteriaEntity) = New EntityCollection(Of BuyercriteriaEntity)
    Private ResidenceTracker As EntityCollection(Of ResidenceEntity) = New EntityCollection(Of ResidenceEntity)
    Private EmploymentTracker As EntityCollection(Of EmploymentEntity) = New EntityCollection(Of EmploymentEntity)
    Private LoanTracker As EntityCollection(Of LoanpacketEntity) = New EntityCollection(Of LoanpacketEntity)
    ''' <summary>
    ''' Collects every save and delete for one Save call; Clear replaces it only after a successful
    ''' commit.
    ''' </summary>
    Private uow As New UnitOfWork2

#Region "Construction"

    Public Sub New()
        'This call is used by the Windows Form Designer.
        InitializeComponent()
        ' A new buyer is not loaded from the database, because SetFields calls the builder only
        ' when IsNew is False.
        Buyer = New BuyerEntity
        SetLayouts()
        SetFields()
        ' Trackers are attached after SetFields, so they watch the collections as they stand once
        ' the buyer's data has been loaded.
        SetTrackers()
        'Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal value As BuyerEntity)
        'This call is used by the Windows Form Designer.
        InitializeComponent()
        Me.Buyer = value
        SetLayouts()
        SetFields()
        SetTrackers()
        'Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Only these nine child collections report removals; removing from any other collection of the
    ''' buyer never leads to a delete in Save.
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

    Private Sub SetLayouts()

        UiOwnerFinanceBuyerDetail1.RestoreLayout()
        UiLoanPackets1.RestoreLayout()
        UiEmploymentList1.RestoreLayout()
        UiResidenceList1.RestoreLayout()
        UiBuyerCriteriaList1.RestoreLayout()
    End Sub

    ''' <summary>
    ''' Called only after the unit of work has been committed, so a failed save keeps the queued
    ''' work and the tracked removals.
    ''' </summary>
    Private Sub Clear()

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

    ''' <summary>
    ''' For an existing buyer the builder loads its data before any value is read. Scalar fields are
    ''' copied into the detail control, but child collections are handed to the list controls as the
    ''' same objects, so edits made in those controls change the collections that Save and the
    ''' trackers inspect.
    ''' </summary>
    Protected Overrides Sub SetFields()
        If Buyer.IsNew = False Then
            OwnerFinanceBuilder.GetBuyerData(Buyer)
        End If
        With UiOwnerFinanceBuyerDetail1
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
    ''' Steps run in a fixed order: changed children are queued, tracked removals are queued for
    ''' delete, the detail control's values are copied onto the buyer, the buyer is queued if dirty,
    ''' the SaveEntity_Click callback runs, then the unit of work is committed and cleared. Any
    ''' exception is shown in a message box and is not rethrown.
    ''' </summary>
    Public Sub Save()
        Dim note As NoteEntity
        Dim callLog As CalllogEntity
        Dim fileEntity As FileEntity
        Dim contactReminder As ContactreminderEntity
        Dim criteria As BuyercriteriaEntity
        Dim residence As ResidenceEntity
        Dim employment As EmploymentEntity
        Dim loanPacket As LoanpacketEntity
        Try

            ' The DirtyEntities count skips the loop when nothing changed. Otherwise each item is
            ' tested on its own, and the True argument asks for the entity to be refetched after
            ' it is saved.
            If Buyer.Note.DirtyEntities.Count > 0 Then
                For Each note In Buyer.Note
                    If note.IsDirty = True Then
                        uow.AddForSave(note, True)
                    End If
                Next
                note = Nothing
            End If
            If Buyer.Calllog.DirtyEntities.Count > 0 Then
                For Each callLog In Buyer.Calllog
                    If callLog.IsDirty = True Then
                        uow.AddForSave(callLog, True)
                    End If
                Next
                callLog = Nothing
            End If

            If Buyer.File.DirtyEntities.Count > 0 Then
                For Each fileEntity In Buyer.File
                    If fileEntity.IsDirty = True Then
                        uow.AddForSave(fileEntity, True)
                    End If
                Next
                fileEntity = Nothing
            End If

            ' Only reminders that already exist and have changed are queued here; new reminders in
            ' this collection are not queued by this loop.
            For Each r As ReminderEntity In Buyer.ReminderCollectionViaContactreminder.DirtyEntities
                If Not r.IsNew Then uow.AddForSave(r, True)
            Next
            If Buyer.Contactreminder.DirtyEntities.Count > 0 Then
                For Each contactReminder In Buyer.Contactreminder
                    If contactReminder.IsDirty = True Then
                        ' The four-argument overload passes no update restriction and sets the
                        ' last flag to True, so related entities reachable from the contact
                        ' reminder are saved along with it. Criteria, loan packets and the buyer
                        ' use the same form.
                        uow.AddForSave(contactReminder, CType(Nothing, IPredicateExpression), True, True)
                    End If
                Next
                contactReminder = Nothing
            End If

            If Buyer.Buyercriteria.DirtyEntities.Count > 0 Then
                For Each criteria In Buyer.Buyercriteria
                    If criteria.IsDirty = True Then
                        uow.AddForSave(criteria, CType(Nothing, IPredicateExpression), True, True)
                    End If
                Next
                criteria = Nothing
            End If

            If Buyer.Residence.DirtyEntities.Count > 0 Then
                For Each residence In Buyer.Residence
                    If residence.IsDirty = True Then
                        uow.AddForSave(residence, True)
                    End If
                Next
                residence = Nothing
            End If

            If Buyer.Employment.DirtyEntities.Count > 0 Then
                For Each employment In Buyer.Employment
                    If employment.IsDirty = True Then
                        uow.AddForSave(employment, True)
                    End If
                Next
                employment = Nothing
            End If

            If Buyer.Loanpacket.DirtyEntities.Count > 0 Then
                For Each loanPacket In Buyer.Loanpacket
                    If loanPacket.IsDirty = True Then
                        uow.AddForSave(loanPacket, CType(Nothing, IPredicateExpression), True, True)
                    End If
                Next
                loanPacket = Nothing
            End If

            ' Each tracker is queued only when it holds entities, so an empty tracker adds nothing
            ' to the unit of work.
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
            ' The buyer's fields are set from the control before IsDirty is checked below, so
            ' edits made only in the detail control still lead to the buyer being saved.
            With UiOwnerFinanceBuyerDetail1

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

            ' An unchanged buyer is not queued, but its changed children queued above are still
            ' saved.
            If Buyer.IsDirty Then
                uow.AddForSave(Buyer, CType(Nothing, IPredicateExpression), True, True)
            End If


            ' The callback receives the buyer before the commit. If it throws, the catch block
            ' handles it and nothing is written.
            If SaveEntity_Click IsNot Nothing Then
                SaveEntity_Click.Invoke(Buyer)
            End If


            ' Every queued save and delete is committed together in this one call.
            Database.SaveUnitOfWork(uow)

            ' Resetting here stops the next Save from reusing work that has already been
            ' committed.
            Clear()

        Catch ex As Exception
            ' The full exception text is shown, and the form keeps its unsaved state so the user
            ' can try again.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Buyer Was Not Saved")
        End Try

    End Sub


    ''' <summary>
    ''' Saves the layouts of the same five controls that SetLayouts restores.
    ''' </summary>
    Private Sub frmOwnerFinance_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UiOwnerFinanceBuyerDetail1.SaveLayout()
        UiLoanPackets1.SaveLayout()
        UiEmploymentList1.SaveLayout()
        UiResidenceList1.SaveLayout()
        UiBuyerCriteriaList1.SaveLayout()
    End Sub


    ''' <summary>
    ''' Passes the page title raised by the base form on to SelectionPage.
    ''' </summary>
    Private Sub frmBuyer_SelectionPage_Changed(ByVal Title As String) Handles MyBase.SelectionPage_Changed
        SelectionPage(Title)
    End Sub

#End Region
End Class
