' Loads a buyer entity's details and related collections into the form's user controls, and writes
' edits back through one LLBLGen unit of work. The constructor restores the grid layouts, fills
' the controls from Buyer, then attaches a removal tracker to each of Buyer's child collections.
' Save queues every dirty child entity and every tracked removal in the shared uow, copies the
' detail fields back onto Buyer, queues Buyer and commits with Database.SaveUnitOfWork. Clear then
' starts a fresh uow and empties the trackers. Closing the form saves the grid layouts, and ribbon
' page changes bring the matching control to the front.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports DevExpress.XtraEditors
Imports SD.LLBLGen.Pro.ORMSupportClasses

Partial Public Class frmLandlord
    Inherits frmDetail

#Region "Trackers"
    ''' <summary>
    ''' Each tracker is set by SetTrackers as the RemovedEntitiesTracker of one Buyer collection, so
    ''' entities removed from that collection pile up here. Save queues each non-empty tracker for
    ''' deletion, and Clear empties them once the commit succeeds.
    ''' </summary>
    Private ReminderTracker As New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ReminderEntity)
    Private ReminderContactTracker As New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of ContactreminderEntity)
    Private NoteTracker As New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of NoteEntity)
    Private FileTracker As New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of FileEntity)
    Private CallTracker As New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of CalllogEntity)
    Private CriteriaTracker As New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of BuyercriteriaEntity)
    Private ResidenceTracker As New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of AlneLio.RealEstate.Data.EntityClasses.ResidenceEntity)
    Private EmploymentTracker As New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of AlneLio.RealEstate.Data.EntityClasses.EmploymentEntity)
    Private LoanTracker As New AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of LoanpacketEntity)
#End Region

#Region "Initialize"
    ''' <summary>
    ''' Collects every save and delete for one Save call. It is replaced only in Clear, after a
    ''' successful commit, so when the commit throws, the work already queued stays in this
    ''' instance.
    ''' </summary>
    Private uow As New UnitOfWork2

    ''' <summary>
    ''' SetTrackers runs last, after SetFields has loaded the buyer's related data and handed the
    ''' collections to the controls.
    ''' </summary>
    Public Sub New(ByVal value As BuyerEntity)

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Buyer = value
        Call SetLayouts()
        Call SetFields()
        Call SetTrackers()

    End Sub

    ''' <summary>
    ''' ReminderCollectionViaContactreminder and the Contactreminder link rows have separate
    ''' trackers, so removing a reminder and removing its link row are deleted independently.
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
    ''' The same five controls have their layouts saved in the FormClosing handler. Calls, files,
    ''' notes and reminders keep no stored layout.
    ''' </summary>
    Private Sub SetLayouts()
        Me.UiLandlordBuyerDetail1.RestoreLayout()
        Me.UiLoanPackets1.RestoreLayout()
        Me.UiEmploymentList1.RestoreLayout()
        Me.UiResidenceList1.RestoreLayout()
        Me.UiBuyerCriteriaList1.RestoreLayout()
    End Sub

    ''' <summary>
    ''' Runs only after SaveUnitOfWork returns. The new uow keeps committed work from running again,
    ''' and emptying the trackers keeps the next Save from deleting the same rows twice.
    ''' </summary>
    Private Sub Clear()

        uow = New UnitOfWork2
        Me.NoteTracker.Clear()
        Me.CallTracker.Clear()
        Me.FileTracker.Clear()
        Me.ReminderTracker.Clear()
        Me.ReminderContactTracker.Clear()
        Me.CriteriaTracker.Clear()
        Me.ResidenceTracker.Clear()
        Me.EmploymentTracker.Clear()
        Me.LoanTracker.Clear()

    End Sub

    ''' <summary>
    ''' Only an existing buyer is filled by LandlordBuilder.GetLandlordData before its values are
    ''' copied. A new buyer shows whatever its fields already hold.
    ''' </summary>
    Protected Overrides Sub SetFields()

        If Not Buyer.IsNew Then

            AlneLio.RealEstate.Data.Builder.LandlordBuilder.GetLandlordData(Buyer)

        End If

        With Me.UiLandlordBuyerDetail1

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
            .MinumumCashflow = Buyer.Mincashflow
            .DownPayment = Buyer.Downpayment
            .MonthlyIncome = Buyer.Monthlyincome
            .PropertyQuantity = CInt(Buyer.Propertyamount)
            .SocialSecurity = Buyer.Socialsecurity
            .CreditScore = Buyer.Creditscore

        End With

        ' Save reads dirty and removed entities from these same Buyer collections, not from the
        ' controls.
        Me.UiCalls1.Calls = Buyer.Calllog
        Me.UiFiles1.DocumentList = Buyer.File
        Me.UiNotes1.Notes = Buyer.Note
        Me.UiLoanPackets1.Entities = Buyer.Loanpacket
        Me.UiResidenceList1.Entities = Buyer.Residence
        Me.UiEmploymentList1.Entities = Buyer.Employment
        Me.UiBuyerCriteriaList1.Entities = Buyer.Buyercriteria
        Me.UiReminder1.ReminderList = Buyer.ReminderCollectionViaContactreminder

    End Sub

    ''' <summary>
    ''' Child saves are queued first, then tracked deletions, then Buyer itself. Nothing touches the
    ''' database until SaveUnitOfWork, so a failure anywhere before it commits nothing from this
    ''' call.
    ''' </summary>
    Public Sub Save()

        Try
#Region "Detail"

            ' The DirtyEntities count skips the loop when nothing changed. The loop then queues
            ' each dirty note with refetch on, so saved values such as generated keys are read
            ' back.
            If Buyer.Note.DirtyEntities.Count > 0 Then
                For Each Entity As NoteEntity In Buyer.Note
                    If Entity.IsDirty Then
                        uow.AddForSave(Entity, True)
                    End If
                Next
            End If

            If Buyer.Calllog.DirtyEntities.Count > 0 Then
                For Each Entity As CalllogEntity In Buyer.Calllog
                    If Entity.IsDirty Then
                        uow.AddForSave(Entity, True)
                    End If
                Next
            End If

            If Buyer.File.DirtyEntities.Count > 0 Then
                For Each Entity As FileEntity In Buyer.File
                    If Entity.IsDirty Then
                        uow.AddForSave(Entity, True)
                    End If
                Next
            End If

            ' Only dirty reminders that are not new are queued here. In this method, a new
            ' reminder can only be reached through the recursive save of the Contactreminder rows
            ' below.
            For Each r As ReminderEntity In Buyer.ReminderCollectionViaContactreminder.DirtyEntities
                If Not r.IsNew Then uow.AddForSave(r, True)
            Next
            If Buyer.Contactreminder.DirtyEntities.Count > 0 Then
                For Each Entity As ContactreminderEntity In Buyer.Contactreminder
                    If Entity.IsDirty Then
                        ' The four-argument overload passes no restriction, refetch on and recurse
                        ' on, so related entities reachable from each link row are saved with it.
                        uow.AddForSave(Entity, Nothing, True, True)
                    End If
                Next
            End If


            If Buyer.Buyercriteria.DirtyEntities.Count > 0 Then
                For Each Entity As BuyercriteriaEntity In Buyer.Buyercriteria
                    If Entity.IsDirty Then
                        ' Saved recursively like the link rows, unlike notes, calls, files,
                        ' residences and employment, which are saved without recursion.
                        uow.AddForSave(Entity, Nothing, True, True)
                    End If
                Next
            End If

            If Buyer.Residence.DirtyEntities.Count > 0 Then
                For Each Entity As ResidenceEntity In Buyer.Residence
                    If Entity.IsDirty Then
                        uow.AddForSave(Entity, True)
                    End If
                Next
            End If

            If Buyer.Employment.DirtyEntities.Count > 0 Then
                For Each Entity As EmploymentEntity In Buyer.Employment
                    If Entity.IsDirty Then
                        uow.AddForSave(Entity, True)
                    End If
                Next
            End If

            If Buyer.Loanpacket.DirtyEntities.Count > 0 Then
                For Each Entity As LoanpacketEntity In Buyer.Loanpacket
                    If Entity.IsDirty Then
                        uow.AddForSave(Entity, Nothing, True, True)
                    End If
                Next
            End If

            ' An empty tracker is skipped, so no delete is queued when nothing was removed from
            ' that collection.
            If Me.LoanTracker.Count > 0 Then
                uow.AddCollectionForDelete(Me.LoanTracker)
            End If

            If Me.ResidenceTracker.Count > 0 Then
                uow.AddCollectionForDelete(Me.ResidenceTracker)
            End If

            If Me.EmploymentTracker.Count > 0 Then
                uow.AddCollectionForDelete(Me.EmploymentTracker)
            End If

            If Me.CriteriaTracker.Count > 0 Then
                uow.AddCollectionForDelete(Me.CriteriaTracker)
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

            ' Copies the edited control values back onto Buyer, the reverse of SetFields.
            With Me.UiLandlordBuyerDetail1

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
                Buyer.Mincashflow = .MinumumCashflow
                Buyer.Downpayment = .DownPayment
                Buyer.Monthlyincome = .MonthlyIncome
                Buyer.Propertyamount = .PropertyQuantity
                Buyer.Socialsecurity = .SocialSecurity
                Buyer.Creditscore = .CreditScore
                ' Updatetimestamp gets the current time on every Save, so the IsDirty check below
                ' normally passes even when no detail field changed.
                Buyer.Updatetimestamp = Date.Now
                Buyer.Updateuser = CurrentUser.GetCurrentUser.UserID
            End With

            If Buyer.IsDirty Then
                uow.AddForSave(Buyer, Nothing, True, True)
            End If

            ' This runs only when set, and before the commit, so the handler gets Buyer with its
            ' new values not yet in the database. An exception it raises skips the commit.
            If SaveEntity_Click IsNot Nothing Then SaveEntity_Click(Buyer)

            ' If this throws, Clear is skipped and the uow and trackers keep their queued work.
            Database.SaveUnitOfWork(uow)

            Call Clear()
#End Region

        Catch ex As Exception
            ' Shows the full exception text, stack trace included. The form stays open with its
            ' edits and pending removals intact.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Buyer Was Not Saved")

        End Try
    End Sub

    ''' <summary>
    ''' Saves the layouts of the same five controls SetLayouts restores, so the next form instance
    ''' opens with them.
    ''' </summary>
    Private Sub frmLandlord_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Me.UiLandlordBuyerDetail1.SaveLayout()
        Me.UiLoanPackets1.SaveLayout()
        Me.UiEmploymentList1.SaveLayout()
        Me.UiResidenceList1.SaveLayout()
        Me.UiBuyerCriteriaList1.SaveLayout()
    End Sub
#End Region

#Region "Selection"
    ''' <summary>
    ''' Forwards the page-change event to the SelectionPage override.
    ''' </summary>
    Private Sub frmBuyer_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        Call SelectionPage(Title)
    End Sub

    ''' <summary>
    ''' The choice comes from the caption of the ribbon's selected page. A caption with no matching
    ''' case leaves the current control in front.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)

        Select Case RibbonControl.SelectedPage.Text

            Case "Home"
                Me.UiLandlordBuyerDetail1.BringToFront()

            Case "Calls"
                Me.UiCalls1.BringToFront()

            Case "Attached Files"
                Me.UiFiles1.BringToFront()

            Case "Notes"
                Me.UiNotes1.BringToFront()

            Case "Residence"
                Me.UiResidenceList1.BringToFront()

            Case "Employment"
                Me.UiEmploymentList1.BringToFront()

            Case "Loan Packet"
                Me.UiLoanPackets1.BringToFront()

            Case "Criteria"
                Me.UiBuyerCriteriaList1.BringToFront()

            Case "Reminders"
                Me.UiReminder1.BringToFront()


        End Select

    End Sub
#End Region

#Region "calls"
    ''' <summary>
    ''' The ribbon's call buttons hand each action to the calls control.
    ''' </summary>
    Private Sub itmCallDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCallDelete.ItemClick
        UiCalls1.Delete()
    End Sub

    Private Sub itmCallNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCallNew.ItemClick
        UiCalls1.NewCall()
    End Sub

    Private Sub itmCallOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCallOpen.ItemClick
        UiCalls1.OpenCall()
    End Sub
#End Region

#Region "formclose"
    ''' <summary>
    ''' The Close button goes through FormClose instead of closing the form directly.
    ''' </summary>
    Private Sub itmClose_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick

        Call FormClose()

    End Sub
#End Region

End Class
