' Handles ribbon clicks and child-control events for the foreclosure property detail form, mostly
' by forwarding actions to the embedded owner, estimate, comparable, schedule and offer controls.
' Edits made in the property information control are copied onto the PropertyLead entity, and most
' of those handlers do nothing while PropertyLead is Nothing. The owner list's add and remove
' events keep PropertyLead.Propertyowner in step with the displayed owners by matching seller ids.
' The equity and FMV buttons derive values from the lien list and the comparable list and write
' them back into the property information control.
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Partial Public Class frmForeclosureProperty
    Inherits AlneLio.RealEstate.BelnoZo.frmDetail

#Region "Properties"
    ''' <summary>
    ''' The ribbon owner commands forward to the owner list control and touch no entity state
    ''' themselves.
    ''' </summary>
    Private Sub itmSellerNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSellerNew.ItemClick
        UiPropertyOwnerList1.NewEntity()
    End Sub

    Private Sub itmSellerRemove_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSellerRemove.ItemClick
        UiPropertyOwnerList1.RemoveOwner()
    End Sub

    Private Sub itmSellerOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSellerOpen.ItemClick
        UiPropertyOwnerList1.OpenEntity()
    End Sub

    Private Sub UiPropertyOwnerList1_Delete_Click(ByVal item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles UiPropertyOwnerList1.Delete_Click

    End Sub

    ''' <summary>
    ''' Links a seller to this property through a new PropertyownerEntity unless one already exists.
    ''' Duplicates are found by comparing each link's Seller key with value.Sellerid, so if seller 7
    ''' is already linked, the handler returns and nothing is added.
    ''' </summary>
    Private Sub UiPropertyOwnerList1_Owner_Added(ByVal value As AlneLio.RealEstate.Data.EntityClasses.SellerEntity) Handles UiPropertyOwnerList1.Owner_Added
        For I As Integer = 0 To PropertyLead.Propertyowner.Count - 1
            If PropertyLead.Propertyowner(I).Seller = value.Sellerid Then
                Return
            End If
        Next
        ' The same link entity is added to the seller's collection and to the lead's collection,
        ' so it is attached to both ends of the relation before it is saved.
        Dim po As New PropertyownerEntity
        value.Propertyowner.Add(po)
        PropertyLead.Propertyowner.Add(po)
        ' The audit fields are filled here. Create and update user are both the current user's id,
        ' and the update time is the local clock.
        po.Updatetimestamp = Date.Now
        po.Updateuser = CurrentUser.GetCurrentUser.UserID
        po.Createuser = CurrentUser.GetCurrentUser.UserID
        ' This only clears the local variable; the entity stays reachable through both collections
        ' it was added to.
        po = Nothing
    End Sub

    ''' <summary>
    ''' Removes the first link whose Seller key matches the removed seller. The Return right after
    ''' Remove stops the For Each before it steps through the collection it has just changed. Only
    ''' one link is removed, and Owner_Added adds no second link for a seller that is already
    ''' present.
    ''' </summary>
    Private Sub UiPropertyOwnerList1_Owner_Removed(ByVal value As AlneLio.RealEstate.Data.EntityClasses.SellerEntity) Handles UiPropertyOwnerList1.Owner_Removed
        Dim TobeRemoved As New EntityCollection(Of PropertyownerEntity)
        For Each item As PropertyownerEntity In PropertyLead.Propertyowner
            If item.Seller = value.Sellerid Then
                PropertyLead.Propertyowner.Remove(item)
                Return
            End If
        Next
    End Sub

    ''' <summary>
    ''' Forms opened from the owner list become MDI children of this form's own parent and are
    ''' titled "Owner".
    ''' </summary>
    Private Sub UiPropertyOwnerList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiPropertyOwnerList1.ShowForm
        frm.MdiParent = Me.MdiParent
        frm.Text = "Owner"
    End Sub

    ''' <summary>
    ''' Assigns the related area entity directly; unlike the quantity handlers below, this handler
    ''' does not check PropertyLead.
    ''' </summary>
    Private Sub UiPropertyInformation1_Area_Changed(ByVal value As AlneLio.RealEstate.Data.EntityClasses.AreaEntity) Handles UiPropertyInformation1.Area_Changed
        PropertyLead.Area_ = value
    End Sub

    Private Sub UiPropertyInformation1_BathroomQTY_Changed(ByVal value As String) Handles UiPropertyInformation1.BathroomQTY_Changed
        If Not PropertyLead Is Nothing Then
            If Not PropertyLead Is Nothing Then
                If Not PropertyLead Is Nothing AndAlso Not String.IsNullOrEmpty(value) Then
                    ' CDec throws on non-numeric text, so the control must only raise this event
                    ' with a numeric value; empty text is skipped.
                    PropertyLead.Baths = CDec(value)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Equity is FMV minus the lien list's total; for example, an FMV of 250000 with liens of
    ''' 180000 gives 70000. A zero FMV returns early and leaves Equity unchanged. The event's value
    ''' argument is not read.
    ''' </summary>
    Private Sub UiPropertyInformation1_EquityButton_Clicked(ByVal value As Decimal) Handles UiPropertyInformation1.EquityButton_Clicked
        If UiPropertyInformation1.FMV = 0 Then Return
        UiPropertyInformation1.Equity = UiPropertyInformation1.FMV - UiLienList1.TotalLienAmount
    End Sub

    Private Sub UiPropertyInformation1_FMVButton_Clicked(ByVal value As Decimal) Handles UiPropertyInformation1.FMVButton_Clicked
        ' The FMV comes from the comparable list for the current square footage. A result of 0
        ' returns early and leaves the existing FMV in place; any other result replaces it.
        If UiPropertyComparableList1.GetFMV(CDec(UiPropertyInformation1.SquareFeet)) = 0 Then Return

        UiPropertyInformation1.FMV = UiPropertyComparableList1.GetFMV(UiPropertyInformation1.SquareFeet)
    End Sub

    ''' <summary>
    ''' The quantity handlers copy the control's integer into the entity and are ignored while
    ''' PropertyLead is Nothing.
    ''' </summary>
    Private Sub UiPropertyInformation1_GaragDoorQuantity_Changed(ByVal value As Integer) Handles UiPropertyInformation1.GaragDoorQuantity_Changed
        If Not PropertyLead Is Nothing Then
            PropertyLead.Garagedoorqty = value
        End If
    End Sub

    Private Sub UiPropertyInformation1_IndoorQuantity_Changed(ByVal value As Integer) Handles UiPropertyInformation1.IndoorQuantity_Changed
        If Not PropertyLead Is Nothing Then
            PropertyLead.Doorqty = value
        End If
    End Sub

    ''' <summary>
    ''' The event argument is ignored, and the square footage is read back from the control's
    ''' SquareFeet property instead.
    ''' </summary>
    Private Sub UiPropertyInformation1_SquareFeet_Changed(ByVal value As String) Handles UiPropertyInformation1.SquareFeet_Changed
        If Not PropertyLead Is Nothing Then
            PropertyLead.Squarefeet = UiPropertyInformation1.SquareFeet
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Each cost and repair estimate command forwards to its list control, which owns the selection
    ''' and the entity handling.
    ''' </summary>
    Private Sub itmCostEstimateDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCostEstimateDelete.ItemClick
        UiCostEstimates.DeleteEntities()
    End Sub

    Private Sub itmCostEstimateNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCostEstimateNew.ItemClick
        UiCostEstimates.NewEntity()
    End Sub

    Private Sub itmCostEstimateOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCostEstimateOpen.ItemClick
        UiCostEstimates.OpenEntity()
    End Sub

    Private Sub itmRepairEstimateDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairEstimateDelete.ItemClick
        uiRepairEstimate.DeleteEntities()
    End Sub

    Private Sub itmRepairEstimateNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairEstimateNew.ItemClick
        uiRepairEstimate.NewEntity()
    End Sub

    Private Sub itmRepairEstimateOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairEstimateOpen.ItemClick
        uiRepairEstimate.OpenEntity()
    End Sub

    Private Sub UiCostEstimates_TotalAmount_Changed(ByVal amount As Decimal) Handles UiCostEstimates.TotalAmount_Changed

    End Sub

    Private Sub uiRepairEstimate_TotalAmount_Changed(ByVal amount As Decimal) Handles uiRepairEstimate.TotalAmount_Changed

    End Sub

    Private Sub itmCostEstimateAdd_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCostEstimateAdd.ItemClick
        UiCostEstimates.AddCostEstimates()
    End Sub

    Private Sub itmRepairEstimateAdd_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairEstimateAdd.ItemClick
        uiRepairEstimate.AddRepairEstimates()
    End Sub

    Private Sub UiPropertyInformation1_WindowQuantity_Changed(ByVal value As Integer) Handles UiPropertyInformation1.WindowQuantity_Changed
        If Not PropertyLead Is Nothing Then
            PropertyLead.Windowqty = value
        End If
    End Sub

    ''' <summary>
    ''' Edits the legal description in a modal dialog seeded with the current text. Only an OK
    ''' result writes the edited text back, so Cancel or closing the dialog leaves Legal unchanged.
    ''' </summary>
    Private Sub itmLegal_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLegal.ItemClick
        Dim frm As New dlgDescription
        frm.Title = "Legal Description"
        frm.Description = PropertyLead.Legal
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            PropertyLead.Legal = frm.Description
        End If
        frm = Nothing
    End Sub

    ''' <summary>
    ''' Directions use the same copy-in, copy-on-OK pattern with the same dialog type.
    ''' </summary>
    Private Sub itmDirections_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDirections.ItemClick
        Dim frm As New dlgDescription
        frm.Title = "Property Directions"
        frm.Description = PropertyLead.Directions
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            PropertyLead.Directions = frm.Description
        End If
        frm = Nothing
    End Sub

#Region "Comparable"

    Private Sub itmComparableDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmComparableDelete.ItemClick
        UiPropertyComparableList1.DeleteComparable()
    End Sub

    Private Sub itmComparableNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmComparableNew.ItemClick
        ' A new comparable is given this form as an argument, unlike Open and Delete, which pass
        ' nothing.
        UiPropertyComparableList1.NewEntity(Me)
    End Sub

    Private Sub itmComparableOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmComparableOpen.ItemClick
        UiPropertyComparableList1.OpenEntity()
    End Sub
#End Region

#Region "Schedule"
    ''' <summary>
    ''' Wraps the scheduled reminder in a PropertyreminderEntity join row and adds it to the lead's
    ''' reminder collection, so it is persisted with the property. PropertyLead must be loaded here,
    ''' because there is no Nothing check.
    ''' </summary>
    Private Sub UiSchedule1_NewReminder_Click(ByVal Reminder As AlneLio.RealEstate.Data.EntityClasses.ReminderEntity) Handles UiSchedule1.NewReminder_Click
        Dim Value As New Data.EntityClasses.PropertyreminderEntity
        Value.Reminder_ = Reminder
        PropertyLead.Propertyreminder.Add(Value)
        Value = Nothing
    End Sub

    ''' <summary>
    ''' The view and print commands only switch or output the schedule control's display and change
    ''' no entity.
    ''' </summary>
    Private Sub itmReminderDay_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderDay.ItemClick
        UiSchedule1.ViewDay()
    End Sub

    Private Sub itmReminderDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderDelete.ItemClick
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

    Private Sub itmReminderPrintPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderPrintPreview.ItemClick
        UiSchedule1.PrintPreview()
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
#End Region

    Private Sub itmOfferPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOfferPrint.ItemClick
        ' With no offer selected in the offer list, the print command does nothing.
        If UiPurchaseOfferList1.SelectedOffer Is Nothing Then Return
        PrintItem.PrintPurchaseForm(UiPurchaseOfferList1.SelectedOffer)
    End Sub

    Private Sub itmPrintPurchase_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintPurchase.ItemClick
        ' The same print routine is used here with the whole property lead instead of a single
        ' offer.
        PrintItem.PrintPurchaseForm(PropertyLead)
    End Sub

    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        ' The Home ribbon page is selected before the property information control's Customize is
        ' called.
        RibbonControl.SelectedPage = rpgHome
        UiPropertyInformation1.Customize()
    End Sub


End Class
