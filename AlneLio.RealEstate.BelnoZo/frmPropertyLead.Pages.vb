' Connects the property lead detail form's toolbar items and embedded user controls to the
' PropertyLead entity it edits. Most toolbar handlers just forward to a method on one list control
' (owners, cost and repair estimates, comparables, reminders, purchase offers), and the form keeps
' no list state of its own. Change events from UiPropertyInformation1 copy edited values into
' PropertyLead fields. Owner and reminder events add or remove link entities in PropertyLead's
' collections. The FMV and equity buttons compute values from the comparable and lien controls and
' write them back to the information control. Several handlers read PropertyLead without a Nothing
' check, so they expect a lead to be loaded before the user can act.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Partial Public Class frmPropertyLead
    Inherits frmDetail

#Region " Class Member Declarations "
#End Region

#Region " Windows Form Designer generated code "
#End Region

#Region " Class Methods "
#Region " Buddy Location List "

    ''' <summary>
    ''' The owner toolbar items only delegate to UiPropertyOwnerList1; PropertyLead changes reach
    ''' this form later through its Owner_Added and Owner_Removed events.
    ''' </summary>
    Private Sub itmSellerNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                                Handles itmSellerNew.ItemClick
        UiPropertyOwnerList1.NewEntity()
    End Sub

    Private Sub itmSellerRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                                Handles itmSellerRemove.ItemClick
        UiPropertyOwnerList1.RemoveOwner()
    End Sub

    Private Sub itmSellerOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                                Handles itmSellerOpen.ItemClick
        UiPropertyOwnerList1.OpenEntity()
    End Sub

    Private Sub UiPropertyOwnerList1_Delete_Click(ByVal item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) _
                                Handles UiPropertyOwnerList1.Delete_Click

    End Sub

    ''' <summary>
    ''' Links a seller to the lead through a new PropertyownerEntity unless a link with that seller
    ''' id already exists, so each seller appears once. For example, if the lead has links for
    ''' sellers 5 and 9, adding seller 9 matches at Index 1 and returns without creating anything.
    ''' </summary>
    Private Sub UiPropertyOwnerList1_Owner_Added(ByVal value As SellerEntity) _
                                Handles UiPropertyOwnerList1.Owner_Added
        Dim Index As Integer
        Dim PropertyOwnerEntity As PropertyownerEntity
        For Index = 0 To PropertyLead.Propertyowner.Count - 1
            If PropertyLead.Propertyowner(Index).Seller = value.Sellerid Then
                ' exists already.
                Return
            End If
        Next
        PropertyOwnerEntity = New PropertyownerEntity()
        ' The new link goes into both the seller's and the lead's Propertyowner collections so it
        ' is attached at both ends; its Seller field is not assigned directly here.
        value.Propertyowner.Add(PropertyOwnerEntity)
        PropertyLead.Propertyowner.Add(PropertyOwnerEntity)
        ' Only the update timestamp is set here, while both the update and create user fields take
        ' the current user's id.
        PropertyOwnerEntity.Updatetimestamp = DateTime.Now
        PropertyOwnerEntity.Updateuser = CurrentUser.GetCurrentUser().UserID
        PropertyOwnerEntity.Createuser = CurrentUser.GetCurrentUser().UserID

        ' This clears only the local reference; the entity stays held by both collections.
        PropertyOwnerEntity = Nothing
    End Sub

    ''' <summary>
    ''' Removes the first link whose Seller equals the seller's id from the lead's collection only;
    ''' if no link matches, nothing changes. Returning right after Remove keeps the For Each from
    ''' advancing over the collection it has just changed.
    ''' </summary>
    Private Sub UiPropertyOwnerList1_Owner_Removed(ByVal value As SellerEntity) _
                                Handles UiPropertyOwnerList1.Owner_Removed
        Dim Entity As PropertyownerEntity
        Dim LeadEntities As EntityCollection(Of PropertyownerEntity)
        LeadEntities = New EntityCollection(Of PropertyownerEntity)()
        For Each Entity In PropertyLead.Propertyowner
            If Entity.Seller = value.Sellerid Then
                PropertyLead.Propertyowner.Remove(Entity)
                Return
            End If
        Next
    End Sub

    ''' <summary>
    ''' Forms opened by the owner list become MDI children of this form's own parent and are titled
    ''' "Owner".
    ''' </summary>
    Private Sub UiPropertyOwnerList1_ShowForm(ByVal frm As System.Windows.Forms.Form) _
                        Handles UiPropertyOwnerList1.ShowForm
        frm.MdiParent = Me.MdiParent
        frm.Text = "Owner"
    End Sub

#End Region


#Region " Property Information "

    ''' <summary>
    ''' Unlike the other change handlers, this one assigns the area without checking PropertyLead
    ''' for Nothing.
    ''' </summary>
    Private Sub UiPropertyInformation1_Area_Changed(ByVal value As Data.EntityClasses.AreaEntity) _
                        Handles UiPropertyInformation1.Area_Changed

        PropertyLead.Area_ = value

    End Sub

    ''' <summary>
    ''' The text is converted with CDec using the current culture, so "2.5" gives 2.5, and
    ''' non-numeric text throws. Nothing or an empty string is ignored and leaves Baths unchanged.
    ''' </summary>
    Private Sub UiPropertyInformation1_BathroomQTY_Changed(ByVal value As String) _
                        Handles UiPropertyInformation1.BathroomQTY_Changed

        If PropertyLead IsNot Nothing Then
            If PropertyLead IsNot Nothing Then
                If PropertyLead IsNot Nothing AndAlso Not String.IsNullOrEmpty(value) Then
                    PropertyLead.Baths = CDec(value)
                End If
            End If
        End If

    End Sub

#End Region

#Region " Property Estimates "

    ''' <summary>
    ''' The value argument is not used. Equity is the control's FMV minus the lien list's total, so
    ''' an FMV of 200000 with liens of 150000 gives 50000. When liens exceed FMV, the result is
    ''' negative. An FMV of 0 leaves Equity untouched.
    ''' </summary>
    Private Sub UiPropertyInformation1_EquityButton_Clicked(ByVal value As Decimal) _
                        Handles UiPropertyInformation1.EquityButton_Clicked

        If UiPropertyInformation1.FMV = 0 Then Return

        UiPropertyInformation1.Equity = UiPropertyInformation1.FMV - UiLienList1.TotalLienAmount

    End Sub

    ''' <summary>
    ''' Asks the comparable list for an FMV at the entered square footage and leaves FMV unchanged
    ''' when the result is 0. GetFMV runs twice, once for the test and once for the assignment, so
    ''' it repeats its work.
    ''' </summary>
    Private Sub UiPropertyInformation1_FMVButton_Clicked(ByVal value As Decimal) _
                        Handles UiPropertyInformation1.FMVButton_Clicked

        If UiPropertyComparableList1.GetFMV(CDec(UiPropertyInformation1.SquareFeet)) = 0 Then Return

        UiPropertyInformation1.FMV = UiPropertyComparableList1.GetFMV(UiPropertyInformation1.SquareFeet)

    End Sub

    ''' <summary>
    ''' The door and garage door counts are copied straight into the lead once one is loaded, and
    ''' they are ignored while PropertyLead is Nothing.
    ''' </summary>
    Private Sub UiPropertyInformation1_GaragDoorQuantity_Changed(ByVal value As Integer) _
                        Handles UiPropertyInformation1.GaragDoorQuantity_Changed

        If PropertyLead IsNot Nothing Then
            PropertyLead.Garagedoorqty = value
        End If

    End Sub

    Private Sub UiPropertyInformation1_IndoorQuantity_Changed(ByVal value As Integer) _
                        Handles UiPropertyInformation1.IndoorQuantity_Changed

        If PropertyLead IsNot Nothing Then
            PropertyLead.Doorqty = value
        End If

    End Sub

    ''' <summary>
    ''' CDec of the control's text throws when the text is empty or not numeric, because this path
    ''' has no empty-string guard.
    ''' </summary>
    Private Sub UiPropertyInformation1_SquareFeet_Changed(ByVal value As String) _
                        Handles UiPropertyInformation1.SquareFeet_Changed

        If PropertyLead IsNot Nothing Then
            ' This reads the control's SquareFeet rather than the value argument.
            PropertyLead.Squarefeet = CDec(UiPropertyInformation1.SquareFeet)
        End If

    End Sub

    ''' <summary>
    ''' The cost estimate toolbar items forward to UiCostEstimates, and the repair estimate items
    ''' below forward to uiRepairEstimate in the same pattern.
    ''' </summary>
    Private Sub itmCostEstimateDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                                Handles itmCostEstimateDelete.ItemClick
        UiCostEstimates.DeleteEntities()
    End Sub

    Private Sub itmCostEstimateNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                                Handles itmCostEstimateNew.ItemClick
        UiCostEstimates.NewEntity()
    End Sub

    Private Sub itmCostEstimateOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                                Handles itmCostEstimateOpen.ItemClick
        UiCostEstimates.OpenEntity()
    End Sub

    Private Sub itmRepairEstimateDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                                Handles itmRepairEstimateDelete.ItemClick
        uiRepairEstimate.DeleteEntities()
    End Sub

    Private Sub itmRepairEstimateNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                                Handles itmRepairEstimateNew.ItemClick
        uiRepairEstimate.NewEntity()
    End Sub

    Private Sub itmRepairEstimateOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                                 Handles itmRepairEstimateOpen.ItemClick
        uiRepairEstimate.OpenEntity()
    End Sub

    Private Sub UiCostEstimates_TotalAmount_Changed(ByVal amount As Decimal) _
                        Handles UiCostEstimates.TotalAmount_Changed

    End Sub

    Private Sub uiRepairEstimate_TotalAmount_Changed(ByVal amount As Decimal) _
                            Handles uiRepairEstimate.TotalAmount_Changed
    End Sub

#Region " Create Repair Estimates list "

    ''' <summary>
    ''' The Add buttons call AddCostEstimates and AddRepairEstimates, which are separate from the
    ''' NewEntity calls behind the New buttons.
    ''' </summary>
    Private Sub itmCostEstimateAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                        Handles itmCostEstimateAdd.ItemClick
        UiCostEstimates.AddCostEstimates()
    End Sub

    Private Sub itmRepairEstimateAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                        Handles itmRepairEstimateAdd.ItemClick
        uiRepairEstimate.AddRepairEstimates()
    End Sub

#End Region

#End Region

    ''' <summary>
    ''' The window count follows the same rule as the door counts: it is copied only when a lead is
    ''' loaded.
    ''' </summary>
    Private Sub UiPropertyInformation1_WindowQuantity_Changed(ByVal value As Integer) _
                        Handles UiPropertyInformation1.WindowQuantity_Changed

        If PropertyLead IsNot Nothing Then
            PropertyLead.Windowqty = value
        End If

    End Sub

#Region " Legal Description"
    ''' <summary>
    ''' Edits the lead's legal description in a modal dlgDescription. The Legal field is written
    ''' back only when the dialog returns OK, so Cancel keeps the old text.
    ''' </summary>
    Private Sub itmLegal_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) _
                        Handles itmLegal.ItemClick
        Dim dlg As New dlgDescription

        dlg.Title = "Legal Description"
        ' The dialog's Description carries the legal description in and back out. The heading goes in
        ' Title.
        dlg.Description = PropertyLead.Legal

        If dlg.ShowDialog = DialogResult.OK Then
            PropertyLead.Legal = dlg.Description
        End If
        dlg = Nothing

    End Sub


#End Region

#Region " Directions "

    ''' <summary>
    ''' This uses the same round trip as the legal description, but for the Directions field and
    ''' under a different title.
    ''' </summary>
    Private Sub itmDirections_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
            Handles itmDirections.ItemClick

        Dim dlg As New dlgDescription
        dlg.Title = "Property Directions"
        dlg.Description = PropertyLead.Directions

        If dlg.ShowDialog = DialogResult.OK Then
            PropertyLead.Directions = dlg.Description
        End If
        dlg = Nothing


    End Sub

#End Region

#Region " Comparable "

    ''' <summary>
    ''' The comparable toolbar items forward to UiPropertyComparableList1; only NewEntity is passed
    ''' this form as an argument.
    ''' </summary>
    Private Sub itmComparableDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                            Handles itmComparableDelete.ItemClick
        UiPropertyComparableList1.DeleteComparable()
    End Sub

    Private Sub itmComparableNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                            Handles itmComparableNew.ItemClick
        UiPropertyComparableList1.NewEntity(Me)
    End Sub

    Private Sub itmComparableOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                            Handles itmComparableOpen.ItemClick
        UiPropertyComparableList1.OpenEntity()
    End Sub

#End Region


#Region " Scheduler "

    ''' <summary>
    ''' Wraps the reminder created by the schedule control in a PropertyreminderEntity and adds it
    ''' to the lead's Propertyreminder collection. Unlike the owner links, reminders get no
    ''' duplicate check.
    ''' </summary>
    Private Sub UiSchedule1_NewReminder_Click(ByVal Reminder As Data.EntityClasses.ReminderEntity) _
                            Handles UiSchedule1.NewReminder_Click

        Dim PropertyReminder As New PropertyreminderEntity

        PropertyReminder.Reminder_ = Reminder
        PropertyLead.Propertyreminder.Add(PropertyReminder)

        PropertyReminder = Nothing


    End Sub

    ''' <summary>
    ''' The view, print and reminder items act on UiSchedule1 alone and do not touch PropertyLead.
    ''' </summary>
    Private Sub itmReminderDay_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                            Handles itmReminderDay.ItemClick
        UiSchedule1.ViewDay()
    End Sub

    Private Sub itmReminderDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                            Handles itmReminderDelete.ItemClick
        UiSchedule1.DeleteReminders()
    End Sub

    Private Sub itmReminderMonth_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                            Handles itmReminderMonth.ItemClick
        UiSchedule1.ViewMonth()
    End Sub

    Private Sub itmReminderNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                            Handles itmReminderNew.ItemClick
        UiSchedule1.NewReminder()
    End Sub

    Private Sub itmReminderOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                                Handles itmReminderOpen.ItemClick
        UiSchedule1.OpenReminder()
    End Sub

    Private Sub itmReminderPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                            Handles itmReminderPrint.ItemClick
        UiSchedule1.Print()
    End Sub

    Private Sub itmReminderPrintPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                            Handles itmReminderPrintPreview.ItemClick
        UiSchedule1.PrintPreview()
    End Sub

    Private Sub itmReminderTimeline_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                                Handles itmReminderTimeline.ItemClick
        UiSchedule1.ViewTimeline()
    End Sub

    Private Sub itmReminderWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                            Handles itmReminderWeek.ItemClick
        UiSchedule1.ViewWeek()
    End Sub

    Private Sub itmReminderWorkWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                            Handles itmReminderWorkWeek.ItemClick
        UiSchedule1.ViewWorkWeek()

    End Sub

#End Region

#Region " Print Purchase Form "

    ''' <summary>
    ''' Prints the purchase form for the offer selected in the offer list and does nothing when no
    ''' offer is selected.
    ''' </summary>
    Private Sub itmPrintOffer_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) _
                        Handles itmPrintOffer.ItemClick
        If UiPurchaseOfferList1.SelectedOffer Is Nothing Then Return
        PrintItem.PrintPurchaseForm(UiPurchaseOfferList1.SelectedOffer)
    End Sub

    ''' <summary>
    ''' Prints the purchase form from the lead itself rather than from an offer, so
    ''' PrintPurchaseForm accepts either argument.
    ''' </summary>
    Private Sub itmPrintPurchaseForm_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) _
                        Handles itmPrintPurchaseForm.ItemClick
        PrintItem.PrintPurchaseForm(PropertyLead)

    End Sub
#End Region

    ''' <summary>
    ''' Comparable forms share this form's MDI parent but keep their own title, unlike owner forms,
    ''' which are retitled.
    ''' </summary>
    Private Sub UiPropertyComparableList1_ShowForm(ByVal frm As System.Windows.Forms.Form) _
                                Handles UiPropertyComparableList1.ShowForm
        frm.MdiParent = Me.MdiParent
    End Sub

#Region " Customization "

    ''' <summary>
    ''' Customization is handled entirely by the property information control.
    ''' </summary>
    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                        Handles itmCustomize.ItemClick

        UiPropertyInformation1.Customize()

    End Sub

#End Region

#End Region

End Class
