' Connects the ribbon buttons and the events from the embedded user controls to the property lead
' that this form edits. Most handlers either write a value straight into the shared PropertyLead
' entity or pass a toolbar action to the list control for that page: purchase offers, cost and
' repair estimates, comparables or reminders. Comparables and reminders are attached to the lead
' through link entities added to its collections. Fair market value and equity are worked out on
' request from the comparable list and the lien list.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraEditors

Partial Public Class frmWorkEquityProperty
    Inherits frmDetail

    Private Sub itmPropertyDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyDelete.ItemClick
        ' Nothing happens unless the user answers Yes. After that, any exception from the
        ' listener, the delete or the close is caught and shown in full through ex.ToString, and
        ' the form stays open.
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Property?", _
                          "Delete Confirm", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Try
                ' The listener is called while the entity still exists. If it throws, the database
                ' delete is skipped.
                If DeleteEntity_Click IsNot Nothing Then DeleteEntity_Click(PropertyLead)
                Database.DeleteEntity(PropertyLead)
                ' Reached only after DeleteEntity returns without an exception, so a failed delete
                ' never closes the form.
                FormClose()
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Deletion Error.")
            End Try

        End If

    End Sub

    Private Sub itmPropertyNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyNew.ItemClick
        ' NewEntity_Click is the delegate set through NewClick, and it is Nothing when no one
        ' listens. If a listener exists, it decides how a new property is opened and no form is
        ' created here.
        If Not NewEntity_Click Is Nothing Then
            NewEntity_Click(Me)
            Return
        End If
        ' The new form edits a fresh, empty PropertyleadEntity and is hosted inside a
        ' frmContainer.
        Dim frm As New frmWorkEquityProperty(New PropertyleadEntity)
        Dim container As New frmContainer(frm)
        ' Wiring CloseClick to the container means that closing the inner form also closes the
        ' container that wraps it.
        frm.CloseClick = AddressOf container.CloseForm
        container.Text = "Property"
        frm.Show()
        ' This only clears the local reference. The shown form stays open, held by its container
        ' and by the windowing system.
        frm = Nothing
    End Sub

    Private Sub itmPropertyRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyRefresh.ItemClick
        SetFields()
        Clear()
    End Sub

    Private Sub itmPropertySave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertySave.ItemClick
        Save()
    End Sub

    Private Sub UiLienList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiLienList1.ShowForm
        ' Child forms opened by the list take this form's MDI parent, so they open as siblings
        ' inside the same main window. If this form has no MDI parent, the child opens as a
        ' top-level window.
        frm.MdiParent = Me.MdiParent
        frm.Text = "Lien"
    End Sub

    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Property Note"
    End Sub

    Private Sub UiPropertyComparableList1_AddComparable_Click(ByVal Comparable As AlneLio.RealEstate.Data.EntityClasses.ComparablepropertyEntity) Handles UiPropertyComparableList1.AddComparable_Click
        ' The duplicate check compares each link's Comparableid with the clicked comparable's
        ' Comparablepropertyid. For example, if the lead already links comparable 7, adding 7
        ' again returns here and nothing changes.
        For Each existing As PropertycomparableEntity In PropertyLead.Propertycomparable
            If existing.Comparableid = Comparable.Comparablepropertyid Then Return
        Next
        Dim pc As New PropertycomparableEntity
        ' The same link entity is added to both the lead's collection and the comparable's
        ' collection, so it refers to both ends of the relation.
        PropertyLead.Propertycomparable.Add(pc)
        Comparable.Propertycomparable.Add(pc)
        pc = Nothing
    End Sub

    Private Sub UiPropertyComparableList1_RemoveComparable_Click(ByVal Comparable As AlneLio.RealEstate.Data.EntityClasses.ComparablepropertyEntity) Handles UiPropertyComparableList1.RemoveComparable_Click
        For Each existing As PropertycomparableEntity In PropertyLead.Propertycomparable
            If existing.Comparableid = Comparable.Comparablepropertyid Then
                ' Only the link is removed from the lead's collection. The comparable entity
                ' itself is left as it is.
                PropertyLead.Propertycomparable.Remove(existing)
                ' Leaving the loop straight after Remove is required, because the enumerator would
                ' fail on its next step once the collection has changed. Only the first matching
                ' link is removed.
                Exit For
            End If
        Next
    End Sub

#Region " Purchase Offer "


    ''' <summary>
    ''' The offer buttons act on whatever is selected in the offer list. This form only forwards the
    ''' request.
    ''' </summary>
    Private Sub itmOfferDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOfferDelete.ItemClick
        UiPurchaseOfferList1.DeleteEntities()
    End Sub

    Private Sub itmOfferNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOfferNew.ItemClick
        UiPurchaseOfferList1.NewEntity()
    End Sub

    Private Sub itmOfferOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOfferOpen.ItemClick
        UiPurchaseOfferList1.OpenEntity()
    End Sub
#End Region

#Region " Property Information "
    Private Sub UiPropertyInformation1_Area_Changed(ByVal value As AreaEntity) Handles UiPropertyInformation1.Area_Changed
        ' The selected area entity is assigned directly as the lead's related Area_, with no null
        ' check on PropertyLead.
        PropertyLead.Area_ = value
    End Sub

    Private Sub UiPropertyInformation1_BathroomQTY_Changed(ByVal value As String) Handles UiPropertyInformation1.BathroomQTY_Changed
        ' CDec throws InvalidCastException when the text is not a number, and nothing here
        ' catches it; empty text is skipped.
        If Not PropertyLead Is Nothing AndAlso Not CType(PropertyLead, PropertyEntity) Is Nothing AndAlso Not CType(PropertyLead, PropertyEntity) Is Nothing AndAlso Not String.IsNullOrEmpty(value) Then
            PropertyLead.Baths = CDec(value)
        End If
    End Sub

    Private Sub UiPropertyInformation1_EquityButton_Clicked(ByVal value As Decimal) Handles UiPropertyInformation1.EquityButton_Clicked
        ' The value argument is ignored. With no market value yet, the equity is left as it is
        ' instead of becoming minus the liens.
        If UiPropertyInformation1.FMV = 0 Then Return
        ' Equity is the market value minus the lien total. For example, a value of 200000 and
        ' liens totalling 150000 give 50000. The result can be negative when liens exceed the
        ' value.
        UiPropertyInformation1.Equity = UiPropertyInformation1.FMV - UiLienList1.TotalLienAmount
    End Sub

    Private Sub UiPropertyInformation1_FMVButton_Clicked(ByVal value As Decimal) Handles UiPropertyInformation1.FMVButton_Clicked
        ' Kept as it is when there are no comparables or no square footage to base a value on.
        If UiPropertyComparableList1.GetFMV(CDec(UiPropertyInformation1.SquareFeet)) = 0 Then Return
        ' The value argument is ignored. CDec throws if the square-feet text is not numeric, and
        ' GetFMV is evaluated again here with the same input to get the value that is assigned.
        UiPropertyInformation1.FMV = UiPropertyComparableList1.GetFMV(CDec(UiPropertyInformation1.SquareFeet))
    End Sub

    Private Sub UiPropertyInformation1_GaragDoorQuantity_Changed(ByVal value As Integer) Handles UiPropertyInformation1.GaragDoorQuantity_Changed
        ' Each quantity event copies its integer into the lead only after a lead exists. Garage
        ' doors go to Garagedoorqty and interior doors go to Doorqty.
        If Not PropertyLead Is Nothing Then
            PropertyLead.Garagedoorqty = value
        End If
    End Sub

    Private Sub UiPropertyInformation1_IndoorQuantity_Changed(ByVal value As Integer) Handles UiPropertyInformation1.IndoorQuantity_Changed
        If Not PropertyLead Is Nothing Then
            PropertyLead.Doorqty = value
        End If
    End Sub

    Private Sub UiPropertyInformation1_SquareFeet_Changed(ByVal value As String) Handles UiPropertyInformation1.SquareFeet_Changed
        ' Unlike the bathroom handler, there is no empty-text check here, so clearing the field
        ' makes CDec throw InvalidCastException.
        If Not PropertyLead Is Nothing Then
            ' The value comes from the control's SquareFeet property, not from the event argument.
            PropertyLead.Squarefeet = CDec(UiPropertyInformation1.SquareFeet)
        End If
    End Sub

    Private Sub UiPropertyInformation1_WindowQuantity_Changed(ByVal value As Integer) Handles UiPropertyInformation1.WindowQuantity_Changed
        If Not PropertyLead Is Nothing Then
            PropertyLead.Windowqty = value
        End If
    End Sub
#End Region

#Region " Cost Estimate "
    Private Sub itmCostEstimateDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCostEstimateDelete.ItemClick
        ' The estimate buttons act on the selection in the estimate lists. This form only forwards
        ' the request.
        UiCostEstimates.DeleteEntities()
    End Sub

    Private Sub itmCostEstimateNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCostEstimateNew.ItemClick
        UiCostEstimates.NewEntity()
    End Sub

    Private Sub itmCostEstimateOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCostEstimateOpen.ItemClick
        UiCostEstimates.OpenEntity()
    End Sub

#End Region

#Region " Repair Estimates "

    Private Sub itmRepairEstimateDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairEstimateDelete.ItemClick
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
#End Region

#Region " Default Value Changed "
    Private Sub itmCostEstimateAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCostEstimateAdd.ItemClick
        ' These items call AddCostEstimates and AddRepairEstimates, which are separate from the
        ' NewEntity calls used by the New buttons.
        UiCostEstimates.AddCostEstimates()
    End Sub

    Private Sub itmRepairEstimateAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairEstimateAdd.ItemClick
        uiRepairEstimate.AddRepairEstimates()
    End Sub

#End Region

#Region " Directions & Legal "
    Private Sub itmLegal_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLegal.ItemClick
        ' The dialog starts with the current legal text. Only OK writes the edited text back, and
        ' Cancel keeps the old value.
        Dim dlg As New dlgDescription
        dlg.Title = "Legal Description"
        dlg.Description = PropertyLead.Legal
        If dlg.ShowDialog() = DialogResult.OK Then
            PropertyLead.Legal = dlg.Description
        End If
        dlg = Nothing
    End Sub

    Private Sub itmDirections_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDirections.ItemClick
        ' Works the same way as the legal dialog: the current directions are loaded, and the
        ' lead's Directions is replaced only on OK.
        Dim dlg As New dlgDescription
        dlg.Title = "Property Directions"
        dlg.Description = PropertyLead.Directions
        If dlg.ShowDialog() = DialogResult.OK Then
            PropertyLead.Directions = dlg.Description
        End If
        dlg = Nothing
    End Sub
#End Region

#Region " Comparable List "
    Private Sub itmComparableDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmComparableDelete.ItemClick
        UiPropertyComparableList1.DeleteComparable()
    End Sub

    Private Sub itmComparableNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmComparableNew.ItemClick
        ' The comparable list receives this form as an argument to NewEntity, unlike the offer and
        ' estimate lists.
        UiPropertyComparableList1.NewEntity(Me)
    End Sub

    Private Sub itmComparableOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmComparableOpen.ItemClick
        UiPropertyComparableList1.OpenEntity()
    End Sub
#End Region

#Region " Reminders "
    Private Sub UiSchedule1_NewReminder_Click(ByVal Reminder As ReminderEntity) Handles UiSchedule1.NewReminder_Click
        ' Each reminder created in the schedule is linked to the lead through a new
        ' PropertyreminderEntity. Unlike comparables, there is no duplicate check.
        Dim PR As New PropertyreminderEntity
        PR.Reminder_ = Reminder
        PropertyLead.Propertyreminder.Add(PR)
        PR = Nothing
    End Sub

    Private Sub itmReminderDay_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderDay.ItemClick
        ' The view, print and reminder buttons below pass straight through to the schedule
        ' control.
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

#Region " Customized Property Information "
    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        ' The ribbon is switched to the rpgHome page first, and then the information control's
        ' Customize is called.
        RibbonControl.SelectedPage = rpgHome
        UiPropertyInformation1.Customize()
    End Sub
#End Region

End Class
