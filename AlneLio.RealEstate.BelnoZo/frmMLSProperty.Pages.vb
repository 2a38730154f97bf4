' Wires the form's ribbon items and embedded controls to the PropertyLead entity that the form
' edits. Ribbon clicks are passed straight to the list, estimate and schedule controls, which do
' the actual work. Change events from UiPropertyInformation1 copy the edited values into
' PropertyLead. Comparable and reminder events attach link entities to PropertyLead's collections.
' The FMV button fills in a market value from the comparables, and the equity button subtracts the
' lien total from that value, so FMV must be set first or equity is skipped.
Imports DevExpress.XtraBars

Partial Public Class frmMLSProperty
    Inherits BelnoZo.frmDetail


    ''' <summary>
    ''' Links a comparable to this property at most once, using the existing Comparableid values to
    ''' tell whether the comparable is already attached.
    ''' </summary>
    Private Sub UiPropertyComparableList1_AddComparable_Click(ByVal Comparable As Data.EntityClasses.ComparablepropertyEntity) Handles UiPropertyComparableList1.AddComparable_Click
        For Each lc As Data.EntityClasses.PropertycomparableEntity In PropertyLead.Propertycomparable
            ' A match means the link already exists, so the handler leaves before a duplicate link
            ' entity can be created.
            If lc.Comparableid = Comparable.Comparablepropertyid Then Exit Sub
        Next
        ' The new link entity is added to both the property's and the comparable's collections, so
        ' it belongs to both sides of the relation.
        Dim pc As New Data.EntityClasses.PropertycomparableEntity
        PropertyLead.Propertycomparable.Add(pc)
        Comparable.Propertycomparable.Add(pc)
        pc = Nothing
    End Sub

    ''' <summary>
    ''' Unlinks the comparable by finding the property's link entity whose Comparableid matches it.
    ''' If there is no matching link, nothing changes.
    ''' </summary>
    Private Sub UiPropertyComparableList1_RemoveComparable_Click(ByVal Comparable As Data.EntityClasses.ComparablepropertyEntity) Handles UiPropertyComparableList1.RemoveComparable_Click
        For Each lc As Data.EntityClasses.PropertycomparableEntity In PropertyLead.Propertycomparable
            If lc.Comparableid = Comparable.Comparablepropertyid Then
                ' Only the first matching link is removed. The loop exits right after Remove so it
                ' never keeps walking a collection that has just changed under it.
                PropertyLead.Propertycomparable.Remove(lc)
                Exit For
            End If
        Next
    End Sub
    
    Private Sub itmOfferDelete_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmOfferDelete.ItemClick
        UiPurchaseOfferList1.DeleteEntities()
    End Sub

    Private Sub itmOfferNew_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        UiPurchaseOfferList1.NewEntity()
    End Sub

    Private Sub itmOfferOpen_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        UiPurchaseOfferList1.OpenEntity()
    End Sub

    ''' <summary>
    ''' Passes the selected area entity straight to the property, with no check on PropertyLead.
    ''' </summary>
    Private Sub UiPropertyInformation1_Area_Changed(ByVal value As Data.EntityClasses.AreaEntity) Handles UiPropertyInformation1.Area_Changed
        PropertyLead.Area_ = value
    End Sub

    Private Sub UiPropertyInformation1_BathroomQTY_Changed(ByVal value As String) Handles UiPropertyInformation1.BathroomQTY_Changed
        If PropertyLead IsNot Nothing Then
            If PropertyLead IsNot Nothing Then
                ' An empty or null value leaves Baths as it was. Otherwise the text goes through
                ' CDec, so "2.5" is stored as 2.5, and text that is not a number makes CDec throw.
                If PropertyLead IsNot Nothing AndAlso Not String.IsNullOrEmpty(value) Then
                    PropertyLead.Baths = CDec(value)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Equity comes from the control's FMV minus the total of UiLienList1. For example, an FMV of
    ''' 200000 with liens of 150000 gives an equity of 50000.
    ''' </summary>
    Private Sub UiPropertyInformation1_EquityButton_Clicked(ByVal value As Decimal) Handles UiPropertyInformation1.EquityButton_Clicked
        ' An FMV of zero means no value has been set yet, so equity is left untouched instead of
        ' becoming a negative lien total.
        If UiPropertyInformation1.FMV = 0 Then Exit Sub
        UiPropertyInformation1.Equity = UiPropertyInformation1.FMV - UiLienList1.TotalLienAmount

    End Sub


    ''' <summary>
    ''' GetFMV works out the value from the comparables for the property's square footage, which
    ''' CDec converts from the control's SquareFeet.
    ''' </summary>
    Private Sub UiPropertyInformation1_FMVButton_Clicked(ByVal value As Decimal) Handles UiPropertyInformation1.FMVButton_Clicked
        ' Kept as it is when there are no comparables or no square footage to base a value on.
        If UiPropertyComparableList1.GetFMV(CDec(UiPropertyInformation1.SquareFeet)) = 0 Then Return
        ' The value assigned here is the basis for the equity button, which does nothing while FMV
        ' is zero.
        UiPropertyInformation1.FMV = UiPropertyComparableList1.GetFMV(CDec(UiPropertyInformation1.SquareFeet))
    End Sub

    ''' <summary>
    ''' The door and window count handlers skip the write while no PropertyLead is loaded.
    ''' </summary>
    Private Sub UiPropertyInformation1_GaragDoorQuantity_Changed(ByVal value As Integer) Handles UiPropertyInformation1.GaragDoorQuantity_Changed
        If PropertyLead IsNot Nothing Then PropertyLead.Garagedoorqty = value
    End Sub

    Private Sub UiPropertyInformation1_IndoorQuantity_Changed(ByVal value As Integer) Handles UiPropertyInformation1.IndoorQuantity_Changed
        If PropertyLead IsNot Nothing Then PropertyLead.Doorqty = value
    End Sub

    Private Sub UiPropertyInformation1_SquareFeet_Changed(ByVal value As String) Handles UiPropertyInformation1.SquareFeet_Changed
        ' The value is read again from the control's SquareFeet rather than taken from the
        ' argument.
        If PropertyLead IsNot Nothing Then PropertyLead.Squarefeet = CDec(UiPropertyInformation1.SquareFeet)
    End Sub

    ''' <summary>
    ''' The cost estimate, repair estimate, offer and comparable ribbon items only call the matching
    ''' control, which does the delete, create, open or add itself.
    ''' </summary>
    Private Sub itmCostEstimateDelete_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmCostEstimateDelete.ItemClick
        UiCostEstimates.DeleteEntities()
    End Sub

    Private Sub itmCostEstimateNew_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmCostEstimateNew.ItemClick
        UiCostEstimates.NewEntity()
    End Sub

    Private Sub itmCostEstimateOpen_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmCostEstimateOpen.ItemClick
        UiCostEstimates.OpenEntity()
    End Sub

    Private Sub itmRepairEstimateDelete_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmRepairEstimateDelete.ItemClick
        uiRepairEstimate.DeleteEntities()
    End Sub

    Private Sub itmRepairEstimateNew_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmRepairEstimateNew.ItemClick
        uiRepairEstimate.NewEntity()
    End Sub

    Private Sub itmRepairEstimateOpen_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmRepairEstimateOpen.ItemClick
        uiRepairEstimate.OpenEntity()
    End Sub

    Private Sub UiCostEstimates_TotalAmount_Changed(ByVal amount As Decimal) Handles UiCostEstimates.TotalAmount_Changed
    End Sub

    Private Sub uiRepairEstimate_TotalAmount_Changed(ByVal amount As Decimal) Handles uiRepairEstimate.TotalAmount_Changed
    End Sub

    Private Sub itmCostEstimateAdd_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmCostEstimateAdd.ItemClick
        UiCostEstimates.AddCostEstimates()
    End Sub

    Private Sub itmRepairEstimateAdd_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmRepairEstimateAdd.ItemClick
        uiRepairEstimate.AddRepairEstimates()
    End Sub

    Private Sub UiPropertyInformation1_WindowQuantity_Changed(ByVal value As Integer) Handles UiPropertyInformation1.WindowQuantity_Changed
        If PropertyLead IsNot Nothing Then PropertyLead.Windowqty = value
    End Sub

    ''' <summary>
    ''' The dialog opens with the current legal text. Only an OK result writes the edited text back,
    ''' so Cancel keeps the old value.
    ''' </summary>
    Private Sub itmLegal_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmLegal.ItemClick
        Dim ofrm As New dlgDescription
        ofrm.Title = "Legal Description"
        ofrm.Description = PropertyLead.Legal
        If ofrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PropertyLead.Legal = ofrm.Description
        End If
        ofrm = Nothing

    End Sub

    ''' <summary>
    ''' Works the same way as the legal dialog, but reads and writes Directions.
    ''' </summary>
    Private Sub itmDirections_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmDirections.ItemClick
        Dim ofrm As New dlgDescription
        ofrm.Title = "Property Directions"
        ofrm.Description = PropertyLead.Directions
        If ofrm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PropertyLead.Directions = ofrm.Description
        End If
        ofrm = Nothing
    End Sub

    Private Sub itmComparableDelete_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmComparableDelete.ItemClick
        UiPropertyComparableList1.DeleteComparable()
    End Sub

    Private Sub itmComparableNew_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmComparableNew.ItemClick
        UiPropertyComparableList1.NewEntity(Me)
    End Sub

    Private Sub itmComparableOpen_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmComparableOpen.ItemClick
        UiPropertyComparableList1.OpenEntity()
    End Sub

    Private Sub itmAgent_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmAgent.ItemClick
        ' The dialog gets the property's Agent_ entity. Its result is not read, so this handler
        ' writes nothing back itself.
        Dim ofrm As New dlgAgentContact(PropertyLead.Agent_)
        ofrm.ShowDialog()
        ofrm = Nothing
    End Sub


    ''' <summary>
    ''' The schedule control supplies the new reminder. It is wrapped in a PropertyreminderEntity so
    ''' that it is attached to this property through its Propertyreminder collection.
    ''' </summary>
    Private Sub UiSchedule1_NewReminder_Click(ByVal Reminder As Data.EntityClasses.ReminderEntity) Handles UiSchedule1.NewReminder_Click
        Dim pr As New Data.EntityClasses.PropertyreminderEntity
        pr.Reminder_ = Reminder

        PropertyLead.Propertyreminder.Add(pr)
        pr = Nothing
    End Sub

    ''' <summary>
    ''' Each reminder ribbon item forwards to UiSchedule1, which switches the view, prints, or
    ''' creates, opens or deletes reminders.
    ''' </summary>
    Private Sub itmReminderDay_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmReminderDay.ItemClick
        UiSchedule1.ViewDay()
    End Sub

    Private Sub itmReminderDelete_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmReminderDelete.ItemClick
        UiSchedule1.DeleteReminders()
    End Sub

    Private Sub itmReminderMonth_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmReminderMonth.ItemClick
        UiSchedule1.ViewMonth()
    End Sub

    Private Sub itmReminderNew_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmReminderNew.ItemClick
        UiSchedule1.NewReminder()
    End Sub

    Private Sub itmReminderOpen_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmReminderOpen.ItemClick
        UiSchedule1.OpenReminder()
    End Sub

    Private Sub itmReminderPrint_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmReminderPrint.ItemClick
        UiSchedule1.Print()
    End Sub

    Private Sub itmReminderPrintPreview_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmReminderPrintPreview.ItemClick
        UiSchedule1.PrintPreview()
    End Sub

    Private Sub itmReminderTimeline_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmReminderTimeline.ItemClick
        UiSchedule1.ViewTimeline()
    End Sub

    Private Sub itmReminderWeek_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmReminderWeek.ItemClick
        UiSchedule1.ViewWeek()
    End Sub

    Private Sub itmReminderWorkWeek_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmReminderWorkWeek.ItemClick
        UiSchedule1.ViewWorkWeek()
    End Sub

    Private Sub itmPrintOffer_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmPrintOffer.ItemClick
        ' Printing needs a selected offer. With no selection the click does nothing.
        If UiPurchaseOfferList1.SelectedOffer Is Nothing Then Exit Sub
        PrintItem.PrintPurchaseForm(UiPurchaseOfferList1.SelectedOffer)

    End Sub

    Private Sub itmPrintPurchase_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmPrintPurchase.ItemClick
        ' This overload of PrintPurchaseForm takes the property itself instead of a single offer.
        PrintItem.PrintPurchaseForm(PropertyLead)
    End Sub

    Private Sub itmCustomize_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmCustomize.ItemClick
        ' The Home ribbon page is selected before customizing, so the property information layout
        ' is showing while it is edited.
        RibbonControl.SelectedPage = rpgHome
        UiPropertyInformation1.Customize()
    End Sub
End Class
