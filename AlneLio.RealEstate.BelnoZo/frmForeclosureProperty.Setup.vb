' Ties one property lead entity to the form's child controls and to a set of removed-entity
' trackers. SetTracker attaches a tracker to each related collection of the lead, and Clear starts
' a fresh UnitOfWork2 and empties those trackers. SetFields loads related data for a stored lead,
' then copies its scalar values into the information control and hands each related collection to
' its list control. SetLayout restores the layouts of three controls, and the FormClosing handler
' saves them again. SelectionPage brings forward the panel that matches a page title.
#Region " Imports "

Imports TXTextControl
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.DaoClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.RelationClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

#End Region

Partial Public Class frmForeclosureProperty
    Inherits frmDetail

#Region " Class Member Declarations "
    'Projected entity for working the property for sale

    'Our main transaction

    'Add the tracker for removed items


    Private Sub SetTracker()
        ' With a tracker assigned, LLBLGen adds each entity removed from that collection to the
        ' tracker, so the removal can later be turned into a delete. Removals made before this
        ' assignment are not recorded.
        Me.PropertyLead.Propertyowner.RemovedEntitiesTracker = Me.PropertyOwnerTracker
        Me.PropertyLead.Propertycomparable.RemovedEntitiesTracker = Me.PropertyComparableTracker
        Me.PropertyLead.ComparablepropertyCollectionViaPropertycomparable.RemovedEntitiesTracker = Me.ComparableTracker
        Me.PropertyLead.SellerCollectionViaPropertyowner.RemovedEntitiesTracker = Me.SellerTracker
        Me.PropertyLead.Note.RemovedEntitiesTracker = Me.NoteTracker
        Me.PropertyLead.File.RemovedEntitiesTracker = Me.FileTracker
        Me.PropertyLead.Lien.RemovedEntitiesTracker = Me.LienTracker
        Me.PropertyLead.Propertypicture.RemovedEntitiesTracker = Me.PictureTracker
        Me.PropertyLead.Purchaseoffer.RemovedEntitiesTracker = Me.OfferTracker
        Me.PropertyLead.Propertycostestimate.RemovedEntitiesTracker = Me.CostEstimateTracker
        Me.PropertyLead.Propertyrepairestimate.RemovedEntitiesTracker = Me.RepairEstimateTracker
        Me.PropertyLead.ReminderCollectionViaPropertyreminder.RemovedEntitiesTracker = Me.ReminderTracker
    End Sub

    ''' <summary>
    ''' Only these three controls keep a saved layout, and the FormClosing handler saves the same
    ''' three.
    ''' </summary>
    Private Sub SetLayout()
        Me.UiPropertyInformation1.RestoreLayout()

        Me.UiPropertyOwnerList1.RestoreLayout()

        Me.UiPurchaseOfferList1.RestoreLayout()

    End Sub

#End Region


    Private Sub Clear()
        ' A new unit of work drops any work queued for a previous lead.
        Me.uow = New UnitOfWork2()

        ' Emptying the trackers stops removals recorded for an earlier lead from being carried
        ' into work on the next one.
        Me.NoteTracker.Clear()
        Me.FileTracker.Clear()
        Me.PropertyOwnerTracker.Clear()
        Me.PropertyComparableTracker.Clear()
        Me.SellerTracker.Clear()
        Me.NoteTracker.Clear()
        Me.FileTracker.Clear()
        Me.LienTracker.Clear()
        Me.PictureTracker.Clear()
        Me.OfferTracker.Clear()
        Me.ComparableTracker.Clear()
        Me.RepairEstimateTracker.Clear()
        Me.CostEstimateTracker.Clear()
        Me.ReminderTracker.Clear()
    End Sub

#Region " Event Handlers "

    ''' <summary>
    ''' Saves the layouts of the same three controls whose layouts SetLayout restores.
    ''' </summary>
    Private Sub frmProperty_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.UiPropertyInformation1.SaveLayout()

        Me.UiPropertyOwnerList1.SaveLayout()

        Me.UiPurchaseOfferList1.SaveLayout()
    End Sub
#End Region

#Region " Member Functions "

    ''' <summary>
    ''' Passes the title from the page-change event to the overridable SelectionPage.
    ''' </summary>
    Private Sub frmProperty_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        Me.SelectionPage(Title)
    End Sub

    Protected Overrides Sub SelectionPage(ByVal Title As String)
        ' A title must equal one of these strings exactly. Any other title matches no case, so the
        ' panel already in front stays there. For example, "Offers" brings the purchase offer list
        ' forward.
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
            Case "Owners"
                Me.UiPropertyOwnerList1.BringToFront()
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

#Region " Methods "


    Protected Overrides Sub SetFields()


        ' Only a lead that already exists has stored related data to fetch. A new lead keeps
        ' whatever values and collections it already holds.
        If PropertyLead.IsNew = False Then
            Builder.PropertyLeadBuilder.GetPropertyLeadData(Me.PropertyLead)
        End If

        ' Scalar fields of the lead are copied one by one into properties of the information
        ' control.
        With Me.UiPropertyInformation1
            .PropertyStatus = Me.PropertyLead.Status
            .PropertyStyle = PropertyLead.Style
            .PropertyType = PropertyLead.Propertytype
            .Address = Me.PropertyLead.Address
            .City = Me.PropertyLead.City
            .State = Me.PropertyLead.State
            .Zip = Me.PropertyLead.Zip
            .County = Me.PropertyLead.County
            .Area = PropertyLead.Areaname
            .Insurance = Me.PropertyLead.Insurance

            .Taxes = Me.PropertyLead.Taxes
            .TaxAssessment = Me.PropertyLead.Taxassessedvalue
            .Year = Me.PropertyLead.Yearbuilt
            .Beds = Me.PropertyLead.Beds
            .Baths = Me.PropertyLead.Baths
            .TotalRooms = Me.PropertyLead.Totalrooms
            .WindowQuantity = Me.PropertyLead.Windowqty
            .InteriorDoors = Me.PropertyLead.Doorqty
            .GarageDoorQuantity = Me.PropertyLead.Garagedoorqty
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
            .Equity = Me.PropertyLead.Equity
            .FMV = PropertyLead.Fmv
        End With

        ' Each list control is given the lead's own related collection rather than a separately
        ' built list. Removals made through these controls therefore reach the collections whose
        ' trackers SetTracker assigned.
        Me.UiNotes1.Notes = PropertyLead.Note
        Me.UiFiles1.DocumentList = Me.PropertyLead.File

        Me.UiLienList1.Entities = PropertyLead.Lien

        Me.UiPropertyPicture1.Pictures = PropertyLead.Propertypicture

        Me.UiPurchaseOfferList1.Entities = Me.PropertyLead.Purchaseoffer

        ' Comparables and owners are shown through the collections reached via the link entities.
        ' The trackers for both the link collections and these collections are set in SetTracker.
        Me.UiPropertyComparableList1.PropertyComps = Me.PropertyLead.ComparablepropertyCollectionViaPropertycomparable
        Me.UiPropertyOwnerList1.Entities = Me.PropertyLead.SellerCollectionViaPropertyowner

        Me.UiSchedule1.ReminderList = Me.PropertyLead.ReminderCollectionViaPropertyreminder

        Me.uiRepairEstimate.Estimates = Me.PropertyLead.Propertyrepairestimate

        ' Both estimate controls receive the lead itself as well as their estimate collection.
        Me.uiRepairEstimate.PropertyLead = Me.PropertyLead

        Me.UiCostEstimates.Estimates = Me.PropertyLead.Propertycostestimate
        Me.UiCostEstimates.PropertyLead = Me.PropertyLead


    End Sub
#End Region

End Class
