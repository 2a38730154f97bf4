' Binds one property lead entity to the detail form's child controls and tracks deletions from its
' related collections. SetFields fetches stored data for an existing lead, attaches a removal
' tracker to each related collection, then copies scalar fields and collections into the panels.
' SelectionPage brings one panel to the front for a navigation title. SetLayout and the
' FormClosing handler restore and save the layouts of the same three controls. Clear starts a
' fresh unit of work and empties every tracker.
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data
Partial Public Class frmPropertyLead
    Inherits frmDetail

    ''' <summary>
    ''' With an LLBLGen RemovedEntitiesTracker set, entities removed from a collection are added to
    ''' that tracker collection, so the deletions can be persisted later. Both the link collections
    ''' (Propertyowner, Propertycomparable) and the collections reached through them get trackers.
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
    ''' <summary>
    ''' Restores only the three controls whose layouts frmProperty_FormClosing saves; the other
    ''' panels keep their default layout.
    ''' </summary>
    Private Sub SetLayout()
        UiPropertyInformation1.RestoreLayout()

        UiPropertyOwnerList1.RestoreLayout()

        UiPurchaseOfferList1.RestoreLayout()
    End Sub
    ''' <summary>
    ''' Replaces the unit of work so no work queued for an earlier lead carries over, and empties
    ''' the trackers so earlier removals are not applied again.
    ''' </summary>
    Private Sub Clear()
        uow = New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2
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
    ''' Saves the layouts of the same three controls that SetLayout restores.
    ''' </summary>
    Private Sub frmProperty_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UiPropertyInformation1.SaveLayout()

        UiPropertyOwnerList1.SaveLayout()

        UiPurchaseOfferList1.SaveLayout()
    End Sub
    ''' <summary>
    ''' Forwards the navigation event to the overridable SelectionPage.
    ''' </summary>
    Private Sub frmProperty_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        SelectionPage(Title)
    End Sub
    ''' <summary>
    ''' Shows one panel by raising it above the others in the z-order. A title that matches no case
    ''' leaves the current panel in front.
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
            Case "Owners"
                UiPropertyOwnerList1.BringToFront()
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
    ''' Populates the form from PropertyLead; the shown code does not call SetLayout, SetTracker or
    ''' Clear before this point.
    ''' </summary>
    Protected Overrides Sub SetFields()
        ' A new lead has no stored data to fetch, so the builder call is skipped.
        If Not PropertyLead.IsNew Then
            Builder.PropertyLeadBuilder.GetPropertyLeadData(PropertyLead)
        End If
        ' Trackers are attached after the fetch and before the collections are handed to the
        ' controls, so removals made through the panels are recorded.
        SetTracker()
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
            .Insurance = PropertyLead.Insurance
            .Taxes = PropertyLead.Taxes
            .TaxAssessment = PropertyLead.Taxassessedvalue
            .Year = PropertyLead.Yearbuilt
            .Beds = PropertyLead.Beds
            .Baths = PropertyLead.Baths
            .TotalRooms = PropertyLead.Totalrooms
            .WindowQuantity = PropertyLead.Windowqty
            .InteriorDoors = PropertyLead.Doorqty
            .GarageDoorQuantity = PropertyLead.Garagedoorqty
            .SquareFeet = PropertyLead.Squarefeet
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
        UiNotes1.Notes = PropertyLead.Note
        UiFiles1.DocumentList = PropertyLead.File
        UiLienList1.Entities = PropertyLead.Lien
        UiPropertyPicture1.Pictures = PropertyLead.Propertypicture
        UiPurchaseOfferList1.Entities = PropertyLead.Purchaseoffer
        ' The comparables panel gets the comparable properties reached through the
        ' Propertycomparable link rather than the link rows; its tracker is ComparableTracker.
        UiPropertyComparableList1.PropertyComps = PropertyLead.ComparablepropertyCollectionViaPropertycomparable
        ' The owners panel likewise edits sellers reached through the Propertyowner link, tracked
        ' by SellerTracker.
        UiPropertyOwnerList1.Entities = PropertyLead.SellerCollectionViaPropertyowner
        UiSchedule1.ReminderList = PropertyLead.ReminderCollectionViaPropertyreminder
        uiRepairEstimate.Estimates = PropertyLead.Propertyrepairestimate
        ' Besides its estimate collection, the repair estimate control also receives the lead
        ' itself.
        uiRepairEstimate.PropertyLead = PropertyLead

        UiCostEstimates.Estimates = PropertyLead.Propertycostestimate
        ' The cost estimate control is given both its collection and the lead, in the same way as
        ' the repair estimate control.
        UiCostEstimates.PropertyLead = PropertyLead
    End Sub

End Class
