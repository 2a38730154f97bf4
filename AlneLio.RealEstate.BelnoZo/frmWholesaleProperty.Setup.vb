' Edits one wholesale property lead. A constructor takes a new or existing lead, restores saved
' panel layouts, loads the lead into the embedded panels, and then attaches a tracker collection
' to each child collection of the lead. Entities removed from those collections are gathered in
' the trackers, and Clear empties them and replaces the unit of work. Page titles from the base
' form's selection event decide which panel is shown, and the two restored layouts are saved again
' on closing.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.Builder

Partial Public Class frmWholesaleProperty
    Inherits frmDetail

#Region "Declarations"

    ''' <summary>
    ''' Unit of work held by the form; Clear swaps it for a fresh instance.
    ''' </summary>
    Private uow As New UnitOfWork2
    Private PropertyLead As PropertyleadEntity
    ''' <summary>
    ''' Each tracker receives the entities removed from the matching lead collection once SetTracker
    ''' assigns it.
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


#End Region


#Region "Construction and Destruction"

    ''' <summary>
    ''' Starts with a new empty lead; SetFields is not called here, so the panels are not given the
    ''' lead's values or collections.
    ''' </summary>
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        PropertyLead = New PropertyleadEntity()
        SetLayout()
        SetTracker()

    End Sub

    ''' <summary>
    ''' Loads an existing lead, filling the panels before the trackers are attached.
    ''' </summary>
    Sub New(ByVal value As PropertyleadEntity)
        InitializeComponent()
        PropertyLead = value
        SetLayout()
        SetFields()
        SetTracker()
    End Sub

    ''' <summary>
    ''' Runs last in both constructors, so PropertyLead is already set; each tracker is bound to the
    ''' collection object the lead holds at this moment.
    ''' </summary>
    Private Sub SetTracker()


        PropertyLead.Propertycomparable.RemovedEntitiesTracker = PropertyComparableTracker
        PropertyLead.ComparablepropertyCollectionViaPropertycomparable.RemovedEntitiesTracker = ComparableTracker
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

    ''' <summary>
    ''' Trackers are emptied rather than replaced, so they stay attached to the lead's collections.
    ''' </summary>
    Private Sub Clear()
        uow = New UnitOfWork2()
        NoteTracker.Clear()
        FileTracker.Clear()
        PropertyComparableTracker.Clear()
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

    ''' <summary>
    ''' Saves the layouts of the same two panels whose layouts SetLayout restored.
    ''' </summary>
    Private Sub frmProperty_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UiPropertyInformation1.SaveLayout()
        UiPurchaseOfferList1.SaveLayout()

    End Sub
    ''' <summary>
    ''' Passes the page title raised by the base form straight to SelectionPage.
    ''' </summary>
    Private Sub frmProperty_SelectionPage_Changed(ByVal Title As String) Handles MyBase.SelectionPage_Changed
        SelectionPage(Title)
    End Sub
#End Region

#Region "Methods"
    ''' <summary>
    ''' Titles must match exactly; an unknown title matches no case and leaves the current panel in
    ''' front. For example, "Reminders" brings the schedule panel forward.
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

    ''' <summary>
    ''' A lead that is not new is first passed to the builder for its data, while a new lead goes
    ''' straight to the panel fields.
    ''' </summary>
    Protected Overrides Sub SetFields()
        If Not PropertyLead.IsNew Then
            PropertyLeadBuilder.GetPropertyLeadData(PropertyLead)
        End If
        With UiPropertyInformation1
            .PropertyStatus = PropertyLead.Status
            .PropertyStyle = PropertyLead.Style
            .PropertyType = PropertyLead.Propertytype

            .Address = PropertyLead.Address
            .City = PropertyLead.City
            .State = PropertyLead.State
            .Zip = PropertyLead.Zip
            .County = PropertyLead.County
            .Area = PropertyLead.Areaname

            ' Numeric lead values are converted with CStr because these panel properties take
            ' text.
            .Insurance = CStr(PropertyLead.Insurance)
            .Taxes = CStr(PropertyLead.Taxes)
            .TaxAssessment = CStr(PropertyLead.Taxassessedvalue)
            .Year = PropertyLead.Yearbuilt
            .Beds = CStr(PropertyLead.Beds)
            .Baths = CStr(PropertyLead.Baths)
            .TotalRooms = CStr(PropertyLead.Totalrooms)
            .WindowQuantity = PropertyLead.Windowqty
            .InteriorDoors = PropertyLead.Doorqty
            .GarageDoorQuantity = PropertyLead.Garagedoorqty
            .SquareFeet = CStr(PropertyLead.Squarefeet)
            .LotSize = PropertyLead.Lotsize
            .Heating = PropertyLead.Heating
            .Cooling = PropertyLead.Cooling
            .Foundation = PropertyLead.Foundation
            .Exterior = PropertyLead.Exterior
            .Garage = PropertyLead.Garage

            .LockBoxCode = PropertyLead.Lockboxcode
            .ModuleType = PropertyLead.Module
            .AssessorNumber = PropertyLead.AssessorNumber
            .Equity = PropertyLead.Equity
            .FMV = PropertyLead.Fmv

        End With

        ' The panels receive the lead's own collections, not copies of them, so removals made in a
        ' panel reach the collections that carry the trackers.
        UiNotes1.Notes = PropertyLead.Note
        UiFiles1.DocumentList = PropertyLead.File
        UiLienList1.Entities = PropertyLead.Lien
        UiPropertyPicture1.Pictures = PropertyLead.Propertypicture
        UiPurchaseOfferList1.Entities = PropertyLead.Purchaseoffer
        ' The comparables panel gets the comparable properties reached through the link entities,
        ' and both the link collection and this collection have trackers.
        UiPropertyComparableList1.PropertyComps = PropertyLead.ComparablepropertyCollectionViaPropertycomparable
        UiSchedule1.ReminderList = PropertyLead.ReminderCollectionViaPropertyreminder
        uiRepairEstimate.Estimates = PropertyLead.Propertyrepairestimate
        ' The repair and cost estimate panels also receive the lead itself as well as its estimate
        ' collections.
        uiRepairEstimate.PropertyLead = PropertyLead
        UiCostEstimates.Estimates = PropertyLead.Propertycostestimate
        UiCostEstimates.PropertyLead = PropertyLead

    End Sub

#End Region


#Region "Event Handlers"

#End Region

End Class
