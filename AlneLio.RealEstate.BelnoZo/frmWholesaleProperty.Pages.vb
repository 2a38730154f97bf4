Imports AlneLio.RealEstate.Data.EntityClasses
Partial Class frmWholesaleProperty
    Inherits frmDetail

    ''' <summary>
    ''' The view reports interior doors as IndoorQuantity, and the value is stored in the lead's
    ''' Doorqty, the same field SetFields loads into the view's InteriorDoors.
    ''' </summary>
    Private Sub UiPropertyInformation1_IndoorQuantity_Changed(ByVal value As Integer) Handles UiPropertyInformation1.IndoorQuantity_Changed
        ' Quantity changes are dropped while no lead is assigned.
        If PropertyLead IsNot Nothing Then
            PropertyLead.Doorqty = value
        End If
    End Sub

    ''' <summary>
    ''' The value argument is not used; the square footage is read from the control's SquareFeet
    ''' property, which reads "0" when the field is cleared.
    ''' </summary>
    Private Sub UiPropertyInformation1_SquareFeet_Changed(ByVal value As String) Handles UiPropertyInformation1.SquareFeet_Changed
        If PropertyLead IsNot Nothing Then
            ' The control's text goes through CDec, so "1250" is stored as 1250. Text that CDec
            ' cannot convert throws before the assignment, so the lead keeps its previous square
            ' footage.
            PropertyLead.Squarefeet = CDec(UiPropertyInformation1.SquareFeet)
        End If
    End Sub

    ''' <summary>
    ''' Each cost estimate command forwards to UiCostEstimates, which SetFields gave both the lead
    ''' and the lead's own Propertycostestimate collection.
    ''' </summary>
    Private Sub itmCostEstimateDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCostEstimateDelete.ItemClick
        ' CostEstimateTracker is hooked to that collection in SetTracker, so estimates removed
        ' from it are kept instead of being lost.
        UiCostEstimates.DeleteEntities()
    End Sub

    Private Sub itmCostEstimateNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCostEstimateNew.ItemClick
        UiCostEstimates.NewEntity()
    End Sub

    Private Sub itmCostEstimateOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCostEstimateOpen.ItemClick
        UiCostEstimates.OpenEntity()
    End Sub

    ''' <summary>
    ''' The repair estimate commands mirror the cost estimate ones, working on the lead's
    ''' Propertyrepairestimate collection through uiRepairEstimate.
    ''' </summary>
    Private Sub itmRepairEstimateDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairEstimateDelete.ItemClick
        ' Repair estimates removed from that collection are kept by RepairEstimateTracker.
        uiRepairEstimate.DeleteEntities()
    End Sub

    Private Sub itmRepairEstimateNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairEstimateNew.ItemClick
        uiRepairEstimate.NewEntity()
    End Sub

    Private Sub itmRepairEstimateOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairEstimateOpen.ItemClick
        uiRepairEstimate.OpenEntity()
    End Sub

    Private Sub UiCostEstimates_TotalAmount_Changed(ByVal amount As Decimal) Handles UiCostEstimates.TotalAmount_Changed

    End Sub

    Private Sub uiRepairEstimate_TotalAmount_Changed(ByVal amount As Decimal) Handles uiRepairEstimate.TotalAmount_Changed

    End Sub

    Private Sub itmCostEstimateAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCostEstimateAdd.ItemClick
        UiCostEstimates.AddCostEstimates()
    End Sub

    Private Sub itmRepairEstimateAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairEstimateAdd.ItemClick
        uiRepairEstimate.AddRepairEstimates()
    End Sub

    ''' <summary>
    ''' Window quantity follows the same rule as the other quantity fields: it is written to
    ''' Windowqty only when a lead is present.
    ''' </summary>
    Private Sub UiPropertyInformation1_WindowQuantity_Changed(ByVal value As Integer) Handles UiPropertyInformation1.WindowQuantity_Changed
        If PropertyLead IsNot Nothing Then
            PropertyLead.Windowqty = value
        End If
    End Sub

    ''' <summary>
    ''' PropertyLead is read here with no Nothing check. Both constructors assign it, and SetFields
    ''' would already fail on a missing lead, so it is set by the time a ribbon item can be clicked.
    ''' </summary>
    Private Sub itmLegal_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLegal.ItemClick
        Dim d As New dlgDescription
        d.Title = "Legal Description"
        d.Description = PropertyLead.Legal
        ' The lead's legal description is replaced only when the dialog closes with OK; any other
        ' result leaves it unchanged.
        If d.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PropertyLead.Legal = d.Description
        End If
        d = Nothing
    End Sub

    Private Sub itmDirections_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDirections.ItemClick
        Dim d As New dlgDescription
        d.Title = "Property Directions"
        d.Description = PropertyLead.Directions
        ' As with the legal description, the directions are only written back on OK.
        If d.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PropertyLead.Directions = d.Description
        End If
        d = Nothing
    End Sub

    ''' <summary>
    ''' The comparable commands act on UiPropertyComparableList1. Its PropertyComps is the lead's
    ''' ComparablepropertyCollectionViaPropertycomparable, and ComparableTracker keeps any
    ''' comparables removed from it.
    ''' </summary>
    Private Sub itmComparableDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmComparableDelete.ItemClick
        UiPropertyComparableList1.DeleteComparable()
    End Sub

    Private Sub itmComparableNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmComparableNew.ItemClick
        ' Unlike the other list actions, creating a comparable passes this form to the list
        ' control.
        UiPropertyComparableList1.NewEntity(Me)
    End Sub

    Private Sub itmComparableOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmComparableOpen.ItemClick
        UiPropertyComparableList1.OpenEntity()
    End Sub

    ''' <summary>
    ''' Every reminder command forwards to UiSchedule1, whose ReminderList is the lead's
    ''' ReminderCollectionViaPropertyreminder. The view commands only change how that list is
    ''' displayed.
    ''' </summary>
    Private Sub itmReminderDay_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderDay.ItemClick
        UiSchedule1.ViewDay()
    End Sub

    ''' <summary>
    ''' The reminder is wrapped in a PropertyreminderEntity link and added to this lead's
    ''' Propertyreminder collection, which is what ties the scheduled reminder to the property.
    ''' </summary>
    Private Sub UiSchedule1_NewReminder_Click(ByVal Reminder As ReminderEntity) Handles UiSchedule1.NewReminder_Click
        Dim r As New PropertyreminderEntity
        r.Reminder_ = Reminder
        ' As with the description dialogs, PropertyLead must already be assigned when the schedule
        ' raises a new reminder.
        PropertyLead.Propertyreminder.Add(r)
        r = Nothing
    End Sub

    Private Sub itmReminderDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderDelete.ItemClick
        ' Reminders taken out of the schedule's list are kept by ReminderTracker, which SetTracker
        ' attached to ReminderCollectionViaPropertyreminder.
        UiSchedule1.DeleteReminders()
    End Sub

    Private Sub itmReminderMonth_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderMonth.ItemClick
        UiSchedule1.ViewMonth()
    End Sub

    Private Sub itmReminderNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderNew.ItemClick
        UiSchedule1.NewReminder()
    End Sub

    Private Sub itmReminderOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderOpen.ItemClick
        UiSchedule1.OpenReminder()
    End Sub

    Private Sub itmReminderPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderPrint.ItemClick
        UiSchedule1.Print()
    End Sub

    Private Sub itmReminderTimeline_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderTimeline.ItemClick
        UiSchedule1.ViewTimeline()
    End Sub

    Private Sub itmReminderWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderWeek.ItemClick
        UiSchedule1.ViewWeek()
    End Sub

    Private Sub itmReminderWorkWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderWorkWeek.ItemClick
        UiSchedule1.ViewWorkWeek()
    End Sub

    Private Sub RibbonControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonControl.Click

    End Sub

    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        ' The ribbon is switched to the rpgHome page before the property detail customization
        ' starts.
        RibbonControl.SelectedPage = rpgHome
        UiPropertyInformation1.Customize()
    End Sub
End Class
