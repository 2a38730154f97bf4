' Partial form that shows and edits one MLS property lead, with each section of the lead hosted in
' its own child control. Both constructors set PropertyLead, restore saved grid layouts and then
' attach a removal tracker to each of the lead's child collections; the constructor that takes an
' existing lead also calls SetFields between those steps. The tracker collections and the unit of
' work are form-level state that Clear resets together. SelectionPage_Changed brings the control
' matching a page title to the front, and closing the form saves the layouts restored at
' construction.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Partial Public Class frmMLSProperty
    Inherits frmDetail

    Friend WithEvents itmReminderOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderDay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderWorkWeek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderMonth As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderTimeline As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents UiSchedule1 As AlneLio.RealEstate.BelnoZo.uiSchedule
    Friend WithEvents itmReminderPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminderPrintPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmReminders As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenu10 As DevExpress.XtraBars.PopupMenu
    Friend WithEvents itmPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPrintPurchase As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmPrintOffer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents itmCustomize As DevExpress.XtraBars.BarButtonItem

#Region "Declarations"

    ''' <summary>
    ''' Unit of work that collects pending changes; Clear replaces it with a new instance rather
    ''' than emptying it.
    ''' </summary>
    Private uow As New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2

    ''' <summary>
    ''' Each tracker receives the entities removed from one of PropertyLead's collections, so they
    ''' stay reachable after they leave that collection, for example so they can be deleted in the
    ''' database.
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

#Region "Constructor"

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' PropertyLead must be assigned before SetTracker runs, because SetTracker reads its
        ' collections.
        PropertyLead = New PropertyleadEntity()

        SetLayout()

        SetTracker()
    End Sub

    Public Sub New(ByVal value As PropertyleadEntity)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        PropertyLead = value

        ' SetFields is called only here, so it applies only to a lead passed in from outside.
        SetLayout()

        SetFields()

        SetTracker()
    End Sub

#End Region

#Region "Functions"

    ''' <summary>
    ''' The trackers are attached to the collections of the current PropertyLead object. If
    ''' PropertyLead is replaced later, the new object's collections have no trackers until this
    ''' runs again.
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

    ''' <summary>
    ''' Layouts restored here are the same two that the FormClosing handler saves.
    ''' </summary>
    Private Sub SetLayout()

        UiPropertyInformation1.RestoreLayout()

        UiPurchaseOfferList1.RestoreLayout()

    End Sub

    ''' <summary>
    ''' The tracker collections themselves are emptied, not detached, so they stay attached to
    ''' PropertyLead's collections.
    ''' </summary>
    Private Sub Clear()

        uow = New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2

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

#End Region

#Region "Methods"

    ''' <summary>
    ''' Saves the layouts of the same two controls that SetLayout restores, so column changes made
    ''' during the session are kept.
    ''' </summary>
    Private Sub frmProperty_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Me.UiPropertyInformation1.SaveLayout()
        Me.UiPurchaseOfferList1.SaveLayout()

    End Sub

    ''' <summary>
    ''' Forwards the page title to the overridable SelectionPage, so a derived form can change how
    ''' pages are switched.
    ''' </summary>
    Private Sub frmProperty_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed

        SelectionPage(Title)

    End Sub

    ''' <summary>
    ''' Titles are matched by exact string, so "Cost Estimates" matches but "cost estimates" does
    ''' not. A title with no matching case leaves the control that is currently in front.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)

        Select Case Title

            Case "Home"

                Me.UiPropertyInformation1.BringToFront()

            Case "Pictures"

                Me.UiPropertyPicture1.BringToFront()

            Case "Liens"

                Me.UiLienList1.BringToFront()

            Case "Comparables"

                Me.UiPropertyComparableList1.BringToFront()

            Case "Attached Files"

                Me.UiFiles1.BringToFront()

            Case "Notes"

                Me.UiNotes1.BringToFront()

            Case "Offers"

                Me.UiPurchaseOfferList1.BringToFront()

            Case "Cost Estimates"

                Me.UiCostEstimates.BringToFront()

            Case "Repair Estimates"

                Me.uiRepairEstimate.BringToFront()

            Case "Reminders"

                Me.UiSchedule1.BringToFront()

        End Select

    End Sub

#End Region

End Class
