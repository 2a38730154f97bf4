' Sets up a detail form for a retail property lead. Either constructor fixes the lead, restores
' grid layouts and hooks a removal tracker onto each child collection of the lead. Clear swaps in
' a new unit of work and empties the trackers, and closing the form saves the layouts again. A
' page title chooses which child view is brought to the front.
Imports SD.LLBLGen.Pro.ORMSupportClasses

Partial Public Class frmRetailProperty
    Inherits AlneLio.RealEstate.BelnoZo.frmDetail

    ''' <summary>
    ''' Unit of work held by the form; Clear replaces it with a fresh instance rather than reusing
    ''' it.
    ''' </summary>
    Private uow As New UnitOfWork2
    ''' <summary>
    ''' Each tracker below is attached by SetTracker to one child collection of PropertyLead and
    ''' gathers entities removed from it. They are fields so they outlive a single edit and can be
    ''' emptied by Clear.
    ''' </summary>
    Private PropertyComparableTracker As New RealEstate.Data.HelperClasses.EntityCollection(Of RealEstate.Data.EntityClasses.PropertycomparableEntity)
    Private ComparableTracker As New RealEstate.Data.HelperClasses.EntityCollection(Of RealEstate.Data.EntityClasses.ComparablepropertyEntity)
    Private PropertyOwnerTracker As New RealEstate.Data.HelperClasses.EntityCollection(Of RealEstate.Data.EntityClasses.PropertyownerEntity)
    Private SellerTracker As New RealEstate.Data.HelperClasses.EntityCollection(Of RealEstate.Data.EntityClasses.SellerEntity)
    Private NoteTracker As New RealEstate.Data.HelperClasses.EntityCollection(Of RealEstate.Data.EntityClasses.NoteEntity)
    Private FileTracker As New RealEstate.Data.HelperClasses.EntityCollection(Of RealEstate.Data.EntityClasses.FileEntity)
    Private LienTracker As New RealEstate.Data.HelperClasses.EntityCollection(Of RealEstate.Data.EntityClasses.LienEntity)
    Private PictureTracker As New RealEstate.Data.HelperClasses.EntityCollection(Of RealEstate.Data.EntityClasses.PropertypictureEntity)
    Private OfferTracker As New RealEstate.Data.HelperClasses.EntityCollection(Of RealEstate.Data.EntityClasses.PurchaseofferEntity)
    Private CostEstimateTracker As New RealEstate.Data.HelperClasses.EntityCollection(Of RealEstate.Data.EntityClasses.PropertycostestimateEntity)
    Private RepairEstimateTracker As New RealEstate.Data.HelperClasses.EntityCollection(Of RealEstate.Data.EntityClasses.PropertyrepairestimateEntity)
    Private ReminderTracker As New RealEstate.Data.HelperClasses.EntityCollection(Of RealEstate.Data.EntityClasses.ReminderEntity)

    Public Sub New()
        MyBase.New()

        InitializeComponent()
        ' A brand-new lead has nothing to display, so SetFields is not called here, unlike the
        ' overload that takes an existing lead.
        PropertyLead = New RealEstate.Data.EntityClasses.PropertyleadEntity
        SetLayout()
        ' SetTracker must run after PropertyLead is assigned, because it reads the lead's child
        ' collections.
        SetTracker()
    End Sub


    Public Sub New(ByVal value As RealEstate.Data.EntityClasses.PropertyleadEntity)
        MyBase.New()

        InitializeComponent()
        PropertyLead = value
        SetLayout()
        ' Fields are filled from the supplied lead before the trackers are attached.
        SetFields()
        SetTracker()
    End Sub

    ''' <summary>
    ''' Links twelve child collections of the lead to their matching tracker fields, one assignment
    ''' per collection.
    ''' </summary>
    Private Sub SetTracker()

        PropertyLead.Propertyowner.RemovedEntitiesTracker = PropertyOwnerTracker
        PropertyLead.Propertycomparable.RemovedEntitiesTracker = PropertyComparableTracker
        PropertyLead.ComparablepropertyCollectionViaPropertycomparable.RemovedEntitiesTracker = ComparableTracker
        PropertyLead.SellerCollectionViaPropertyowner.RemovedEntitiesTracker = SellerTracker
        ' Note is reached through the PropertyEntity type. The cast throws InvalidCastException if
        ' the lead is not a PropertyEntity.
        CType(PropertyLead, RealEstate.Data.EntityClasses.PropertyEntity).Note.RemovedEntitiesTracker = NoteTracker
        PropertyLead.File.RemovedEntitiesTracker = FileTracker
        PropertyLead.Lien.RemovedEntitiesTracker = LienTracker
        CType(PropertyLead, RealEstate.Data.EntityClasses.PropertyEntity).Propertypicture.RemovedEntitiesTracker = PictureTracker
        PropertyLead.Purchaseoffer.RemovedEntitiesTracker = OfferTracker
        PropertyLead.Propertycostestimate.RemovedEntitiesTracker = CostEstimateTracker
        PropertyLead.Propertyrepairestimate.RemovedEntitiesTracker = RepairEstimateTracker
        PropertyLead.ReminderCollectionViaPropertyreminder.RemovedEntitiesTracker = ReminderTracker

    End Sub


    ''' <summary>
    ''' Only these two controls restore a layout, and they are the same two whose layouts are saved
    ''' when the form closes.
    ''' </summary>
    Private Sub SetLayout()

        UiPropertyInformation1.RestoreLayout()
        UiPurchaseOfferList1.RestoreLayout()



    End Sub

    Private Sub Clear()

        ' A new unit of work drops anything queued in the previous one.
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

    ''' <summary>
    ''' Saves the layouts that SetLayout restored, so the next form instance picks them up.
    ''' </summary>
    Private Sub frmProperty_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UiPropertyInformation1.SaveLayout()
        UiPurchaseOfferList1.SaveLayout()
    End Sub
    ''' <summary>
    ''' Forwards the selected page title to the overridable SelectionPage.
    ''' </summary>
    Private Sub frmProperty_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        SelectionPage(Title)
    End Sub

    Protected Overrides Sub SelectionPage(ByVal Title As String)
        ' The title must equal one of these strings exactly; any other title leaves the current
        ' view in front. For example, "Liens" brings UiLienList1 forward.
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
