' Hosts an editing form for a property lead whose child lists (comparables, notes, files, liens,
' pictures, offers, estimates, reminders) each report removed entities into a dedicated
' collection. Both constructors assign PropertyLead first, restore panel layouts, and only then
' call SetTracker, which dereferences PropertyLead. Clear swaps in a fresh unit of work and
' empties every tracker. Closing the form saves the layouts restored at construction, and page
' selection brings the matching panel to the front.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Partial Public Class frmOwnerFinanceProperty
    Inherits frmDetail

    ''' <summary>
    ''' Unit of work for this form; Clear replaces it with a new, empty instance.
    ''' </summary>
    Private uow As New UnitOfWork2
    ''' <summary>
    ''' Each tracker receives the entities removed from one of PropertyLead's collections once
    ''' SetTracker has linked them.
    ''' </summary>
    Private PropertyComparableTracker As New EntityCollection(Of PropertycomparableEntity)
    Private ComparableTracker As New EntityCollection(Of ComparablepropertyEntity)
    Private NoteTracker As New EntityCollection(Of NoteEntity)
    Private FileTracker As New EntityCollection(Of FileEntity)
    Private LienTracker As New EntityCollection(Of LienEntity)
    Private PictureTracker As New EntityCollection(Of PropertypictureEntity)
    Private OfferTracker As New EntityCollection(Of PurchaseofferEntity)
    Private CostEstimateTracker As New EntityCollection(Of PropertycostestimateEntity)
    Private RepairEstimateTracker As New EntityCollection(Of PropertyrepairestimateEntity)
    Private ReminderTracker As New EntityCollection(Of ReminderEntity)

#Region "Class Members"

    Public Sub New()
        InitializeComponent()

        ' A new lead must exist before SetTracker runs, since SetTracker reads its collections.
        PropertyLead = New PropertyleadEntity
        SetLayout()
        SetTracker()
    End Sub

    Public Sub New(ByVal value As PropertyleadEntity)
        InitializeComponent()
        PropertyLead = value
        SetLayout()
        ' Only an existing lead has field values to load, so the parameterless constructor skips
        ' SetFields.
        SetFields()
        SetTracker()
    End Sub

    ''' <summary>
    ''' Links trackers to the current lead's collections only; assigning a different PropertyLead
    ''' afterwards leaves its collections unlinked until this runs again.
    ''' </summary>
    Private Sub SetTracker()
        PropertyLead.Propertycomparable.RemovedEntitiesTracker = PropertyComparableTracker
        PropertyLead.ComparablepropertyCollectionViaPropertycomparable.RemovedEntitiesTracker = ComparableTracker

        ' Note is reached through the PropertyEntity type, as Propertypicture is below.
        CType(PropertyLead, PropertyEntity).Note.RemovedEntitiesTracker = NoteTracker
        PropertyLead.File.RemovedEntitiesTracker = FileTracker

        PropertyLead.Lien.RemovedEntitiesTracker = LienTracker

        CType(PropertyLead, PropertyEntity).Propertypicture.RemovedEntitiesTracker = PictureTracker

        PropertyLead.Purchaseoffer.RemovedEntitiesTracker = OfferTracker

        PropertyLead.Propertycostestimate.RemovedEntitiesTracker = CostEstimateTracker
        PropertyLead.Propertyrepairestimate.RemovedEntitiesTracker = RepairEstimateTracker
        PropertyLead.ReminderCollectionViaPropertyreminder.RemovedEntitiesTracker = ReminderTracker

    End Sub

    Private Sub SetLayout()
        UiPropertyInformation1.RestoreLayout()
        UiOfferList1.RestoreLayout()

    End Sub

#End Region

#Region "Actions"

    Private Sub Clear()
        ' Trackers are emptied but stay attached, so the same collections keep feeding them.
        uow = New UnitOfWork2


        NoteTracker.Clear() : FileTracker.Clear()

        PropertyComparableTracker.Clear() : NoteTracker.Clear() : FileTracker.Clear() : LienTracker.Clear() : PictureTracker.Clear()
        OfferTracker.Clear()
        ComparableTracker.Clear()
        RepairEstimateTracker.Clear()
        CostEstimateTracker.Clear()

        ReminderTracker.Clear()
    End Sub

    ''' <summary>
    ''' Saves the layouts that SetLayout restored when the form was built.
    ''' </summary>
    Private Sub frmProperty_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        UiPropertyInformation1.SaveLayout()
        UiOfferList1.SaveLayout()

    End Sub

#End Region

#Region "Fields"


    Private Sub frmProperty_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        SelectionPage(Title)
    End Sub

    Protected Overrides Sub SelectionPage(ByVal Title As String)
        ' Titles must match exactly; any other title leaves the current panel in front.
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
                UiOfferList1.BringToFront()
            Case "Cost Estimates"
                UiCostEstimates.BringToFront()
            Case "Repair Estimates"
                uiRepairEstimate.BringToFront()
            Case "Reminders"
                Me.UiSchedule1.BringToFront()
        End Select
    End Sub

#End Region

End Class
