' Holds the form-level state and setup for editing one property lead with LLBLGen entities. Either
' constructor assigns PropertyLead, restores the saved layouts of two child controls and then
' links a tracker collection to each of twelve related collections. Only the constructor that
' receives an existing lead calls SetFields. Clear starts a fresh unit of work and empties the
' trackers. Page titles choose which child control is shown, and layouts are saved again when the
' form closes.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports System.IO
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.ComponentModel
Imports AlneLio.RealEstate.Data.HelperClasses


Partial Public Class frmWorkEquityProperty
    Inherits frmDetail

    ''' <summary>
    ''' Unit of work for this form; Clear replaces it with a new instance instead of emptying it.
    ''' </summary>
    Private uow As New UnitOfWork2

    ''' <summary>
    ''' Each tracker collects the entities removed from its matching PropertyLead collection once
    ''' SetTracker has linked them.
    ''' </summary>
    Dim PropertyComparableTracker As New EntityCollection(Of PropertycomparableEntity)
    Dim ComparableTracker As New EntityCollection(Of ComparablepropertyEntity)
    Dim PropertyOwnerTracker As New EntityCollection(Of PropertyownerEntity)
    Dim SellerTracker As New EntityCollection(Of SellerEntity)
    Dim NoteTracker As New EntityCollection(Of NoteEntity)
    Dim FileTracker As New EntityCollection(Of FileEntity)
    Dim LienTracker As New EntityCollection(Of LienEntity)
    Dim PictureTracker As New EntityCollection(Of PropertypictureEntity)
    Dim OfferTracker As New EntityCollection(Of PurchaseofferEntity)
    Dim CostEstimateTracker As New EntityCollection(Of PropertycostestimateEntity)
    Dim RepairEstimateTracker As New EntityCollection(Of PropertyrepairestimateEntity)
    Dim ReminderTracker As New EntityCollection(Of ReminderEntity)

    Public Sub New()


        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        PropertyLead = New PropertyleadEntity
        SetLayout()
        ' SetTracker reads PropertyLead's collections, so it must run after PropertyLead is
        ' assigned.
        SetTracker()

    End Sub
    Public Sub New(ByVal value As PropertyleadEntity)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        PropertyLead = value
        SetLayout()
        SetFields()
        ' The trackers attach to the passed entity's own collections, so removals from its
        ' existing related rows are recorded.
        SetTracker()

    End Sub

    ''' <summary>
    ''' RemovedEntitiesTracker makes each collection add any entity removed from it to the given
    ''' tracker, which keeps removals recorded after they leave the collection.
    ''' </summary>
    Private Sub SetTracker()

        PropertyLead.Propertyowner.RemovedEntitiesTracker = PropertyOwnerTracker
        PropertyLead.Propertycomparable.RemovedEntitiesTracker = PropertyComparableTracker
        PropertyLead.ComparablepropertyCollectionViaPropertycomparable.RemovedEntitiesTracker = ComparableTracker
        PropertyLead.SellerCollectionViaPropertyowner.RemovedEntitiesTracker = SellerTracker
        PropertyLead.Note.RemovedEntitiesTracker = NoteTracker
        PropertyLead.File.RemovedEntitiesTracker = FileTracker
        PropertyLead.Lien.RemovedEntitiesTracker = LienTracker
        PropertyLead.Propertypicture.RemovedEntitiesTracker = PictureTracker
        PropertyLead.Purchaseoffer.RemovedEntitiesTracker = OfferTracker
        PropertyLead.Propertycostestimate.RemovedEntitiesTracker = CostEstimateTracker
        PropertyLead.Propertyrepairestimate.RemovedEntitiesTracker = RepairEstimateTracker
        PropertyLead.ReminderCollectionViaPropertyreminder.RemovedEntitiesTracker = ReminderTracker

    End Sub

    Private Sub SetLayout()

        UiPropertyInformation1.RestoreLayout()
        UiPurchaseOfferList1.RestoreLayout()

    End Sub

    Private Sub Clear()

        ' Clearing the trackers along with the new unit of work stops earlier removals from
        ' carrying into later work.
        uow = New UnitOfWork2

        NoteTracker.Clear()
        FileTracker.Clear()
        PropertyOwnerTracker.Clear()
        PropertyComparableTracker.Clear()
        SellerTracker.Clear()
        NoteTracker.Clear()
        FileTracker.Clear()
        LienTracker.Clear()
        PictureTracker.Clear()
        OfferTracker.Clear()
        ComparableTracker.Clear()
        RepairEstimateTracker.Clear()
        CostEstimateTracker.Clear()
        ReminderTracker.Clear()

    End Sub

    Private Sub frmProperty_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' This pairs with SetLayout, and only these two controls keep a saved layout.
        UiPropertyInformation1.SaveLayout()
        UiPurchaseOfferList1.SaveLayout()

    End Sub

    Private Sub frmProperty_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        SelectionPage(Title)
    End Sub



    ''' <summary>
    ''' The title must match one of these strings exactly, so "Offers" brings UiPurchaseOfferList1
    ''' forward. Any other title leaves the current control in front.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)

        Select Case Title
            Case "Home"
                UiPropertyInformation1.BringToFront()
            Case "Pictures"
                UiPropertyPicture1.BringToFront()
            Case "Liens"
                UiLienList1.BringToFront()
            Case "Comparables"
                UiPropertyComparableList1.BringToFront()
            Case "Attached Files"
                UiFiles1.BringToFront()
            Case "Notes"
                UiNotes1.BringToFront()
            Case "Offers"
                UiPurchaseOfferList1.BringToFront()
            Case "Cost Estimates"
                UiCostEstimates.BringToFront()
            Case "Repair Estimates"
                uiRepairEstimate.BringToFront()
            Case "Reminders"
                UiSchedule1.BringToFront()
        End Select

    End Sub


End Class
