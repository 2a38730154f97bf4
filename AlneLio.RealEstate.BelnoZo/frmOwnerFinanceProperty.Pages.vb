' Connects the ribbon items and child-control events of the owner-finance property form to the
' property lead it edits, held in PropertyLead. Ribbon clicks for offers, cost estimates, repair
' estimates, comparables and reminders are forwarded to the matching list or schedule control.
' Change events from the property information control write their values into PropertyLead, and
' comparables, reminders, legal text and directions are attached to that same entity here.
' Handlers without a Nothing check expect a lead to be loaded before they run.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Business.Common
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.DatabaseSpecific
Imports AlneLio.Company.Data.EntityClasses
Imports AlneLio.Company.Data.FactoryClasses
Imports AlneLio.Company.Data.HelperClasses
Partial Public Class frmOwnerFinanceProperty
    Inherits frmDetail

    Private Sub itmPropertyNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyNew.ItemClick
        ' When a caller supplies NewEntity_Click, creating the new lead is left to that handler.
        ' Otherwise a blank frmOwnerFinanceProperty opens in its own container.
        If Not NewEntity_Click Is Nothing Then
            NewEntity_Click.Invoke(Me)
        Else
            ' The new lead is a fresh in-memory entity with no values set, so the opened form
            ' starts blank.
            Dim entity As New PropertyleadEntity
            Dim frm As New frmOwnerFinanceProperty(entity)
            Dim container As New frmContainer(frm)
            ' The new form's CloseClick delegate points at the container's CloseForm, so closing
            ' from the form goes through its container.
            frm.CloseClick = AddressOf container.CloseForm
            container.Text = "Property"
            frm.Show()
            ' This only drops the local variable; the shown form stays open.
            frm = Nothing
        End If
    End Sub

    Private Sub itmPropertyRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyRefresh.ItemClick
        ' SetFields runs before Clear on refresh, and swapping them changes what the form ends up
        ' showing.
        SetFields()
        Clear()
    End Sub

    Private Sub itmPropertySave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertySave.ItemClick
        Save()
    End Sub

    Private Sub UiLienList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiLienList1.ShowForm
        ' Forms opened from the lien list share this form's MDI parent, which is Nothing when this
        ' form isn't an MDI child.
        frm.MdiParent = Me.MdiParent
        frm.Text = "Lien"
    End Sub

    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Property Note"
    End Sub

    Private Sub UiPropertyComparableList1_AddComparable_Click(ByVal Comparable As ComparablepropertyEntity) Handles UiPropertyComparableList1.AddComparable_Click
        ' A comparable that is already linked to this lead is ignored, so repeated add clicks
        ' never create a second link with the same comparable id.
        For Each prop As PropertycomparableEntity In Me.PropertyLead.Propertycomparable
            If prop.Comparableid = Comparable.Comparablepropertyid Then Exit Sub
        Next
        ' The link entity gets no ids set here; adding it to both the lead's and the comparable's
        ' collections ties it to both sides.
        Dim entity As New PropertycomparableEntity
        Me.PropertyLead.Propertycomparable.Add(entity)
        Comparable.Propertycomparable.Add(entity)
        entity = Nothing
    End Sub

    Private Sub UiPropertyComparableList1_RemoveComparable_Click(ByVal Comparable As ComparablepropertyEntity) Handles UiPropertyComparableList1.RemoveComparable_Click
        ' Only the first link whose comparable id matches is removed.
        For Each prop As PropertycomparableEntity In Me.PropertyLead.Propertycomparable
            If prop.Comparableid = Comparable.Comparablepropertyid Then
                Me.PropertyLead.Propertycomparable.Remove(prop)
                ' Leaving the loop right after Remove keeps the For Each from going on over a
                ' collection it just changed.
                Exit For
            End If
        Next
    End Sub

    Private Sub itmOfferDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOfferDelete.ItemClick
        UiOfferList1.DeleteEntities()
    End Sub

    Private Sub itmOfferNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOfferNew.ItemClick
        UiOfferList1.NewEntity()
    End Sub

    Private Sub itmOfferOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOfferOpen.ItemClick
        UiOfferList1.OpenEntity()
    End Sub

    Private Sub UiPropertyInformation1_Area_Changed(ByVal value As AreaEntity) Handles UiPropertyInformation1.Area_Changed
        ' Unlike the other change handlers, this one has no Nothing check and fails if no lead is
        ' loaded.
        Me.PropertyLead.Area_ = value
    End Sub

    Private Sub UiPropertyInformation1_BathroomQTY_Changed(ByVal value As String) Handles UiPropertyInformation1.BathroomQTY_Changed
        If Not Me.PropertyLead Is Nothing Then
            ' Empty text leaves Baths unchanged, but text CDec can't convert, such as letters,
            ' throws instead of being skipped.
            If Not PropertyLead Is Nothing AndAlso Not String.IsNullOrEmpty(value) Then
                Me.PropertyLead.Baths = CDec(value)
            End If
        End If
    End Sub

    Private Sub UiPropertyInformation1_EquityButton_Clicked(ByVal value As Decimal) Handles UiPropertyInformation1.EquityButton_Clicked
        ' The event's value argument isn't used; FMV and the lien total are read from the
        ' controls, and a zero FMV leaves Equity untouched.
        If Me.UiPropertyInformation1.FMV = 0 Then Exit Sub
        ' For example, an FMV of 200000 with liens totalling 150000 gives an Equity of 50000;
        ' liens above FMV give a negative Equity.
        Me.UiPropertyInformation1.Equity = Me.UiPropertyInformation1.FMV - Me.UiLienList1.TotalLienAmount
    End Sub
    Private Sub UiPropertyInformation1_FMVButton_Clicked(ByVal value As Decimal) Handles UiPropertyInformation1.FMVButton_Clicked
        ' Kept as it is when there are no comparables or no square footage to base a value on.
        If UiPropertyComparableList1.GetFMV(CDec(UiPropertyInformation1.SquareFeet)) = 0 Then Return
        ' The same square footage is passed to GetFMV again, and CDec throws if SquareFeet holds
        ' text that isn't a number, such as an empty field.
        UiPropertyInformation1.FMV = UiPropertyComparableList1.GetFMV(CDec(UiPropertyInformation1.SquareFeet))
    End Sub

    Private Sub UiPropertyInformation1_GaragDoorQuantity_Changed(ByVal value As Integer) Handles UiPropertyInformation1.GaragDoorQuantity_Changed
        If Not Me.PropertyLead Is Nothing Then
            ' Garage door count is copied straight into the lead, with no range check.
            PropertyLead.Garagedoorqty = value
        End If
    End Sub

    Private Sub UiPropertyInformation1_IndoorQuantity_Changed(ByVal value As Integer) Handles UiPropertyInformation1.IndoorQuantity_Changed
        If Not Me.PropertyLead Is Nothing Then
            PropertyLead.Doorqty = value
        End If
    End Sub

    Private Sub UiPropertyInformation1_SquareFeet_Changed(ByVal value As String) Handles UiPropertyInformation1.SquareFeet_Changed
        If Not Me.PropertyLead Is Nothing Then
            ' The handler's value argument is not used; square footage is read again from the
            ' control and converted with CDec, which throws on text that isn't a number.
            PropertyLead.Squarefeet = CDec(Me.UiPropertyInformation1.SquareFeet)
        End If
    End Sub
    Private Sub itmCostEstimateDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCostEstimateDelete.ItemClick
        ' Cost estimate items forward straight to the cost estimate list, which does the creating,
        ' opening and deleting itself.
        UiCostEstimates.DeleteEntities()
    End Sub

    Private Sub itmCostEstimateNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCostEstimateNew.ItemClick
        UiCostEstimates.NewEntity()
    End Sub

    Private Sub itmCostEstimateOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCostEstimateOpen.ItemClick
        UiCostEstimates.OpenEntity()
    End Sub
    Private Sub itmRepairEstimateDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairEstimateDelete.ItemClick
        ' Repair estimate items forward the same way to the repair estimate list.
        Me.uiRepairEstimate.DeleteEntities()
    End Sub

    Private Sub itmRepairEstimateNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairEstimateNew.ItemClick
        Me.uiRepairEstimate.NewEntity()
    End Sub

    Private Sub itmRepairEstimateOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairEstimateOpen.ItemClick
        Me.uiRepairEstimate.OpenEntity()
    End Sub

    Private Sub UiCostEstimates_TotalAmount_Changed(ByVal amount As System.Decimal) Handles UiCostEstimates.TotalAmount_Changed
    End Sub
    Private Sub uiRepairEstimate_TotalAmount_Changed(ByVal amount As System.Decimal) Handles uiRepairEstimate.TotalAmount_Changed
    End Sub

    Private Sub itmCostEstimateAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCostEstimateAdd.ItemClick
        ' Adding runs the list's own AddCostEstimates routine, not NewEntity.
        Me.UiCostEstimates.AddCostEstimates()
    End Sub

    Private Sub itmRepairEstimateAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairEstimateAdd.ItemClick
        Me.uiRepairEstimate.AddRepairEstimates()
    End Sub

    Private Sub UiPropertyInformation1_WindowQuantity_Changed(ByVal value As Integer) Handles UiPropertyInformation1.WindowQuantity_Changed
        If Not Me.PropertyLead Is Nothing Then
            ' Window count is copied straight into the lead, as with the door counts.
            PropertyLead.Windowqty = value
        End If
    End Sub

    Private Sub itmLegal_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLegal.ItemClick
        Dim frm As New dlgDescription
        frm.Title = "Legal Description"
        ' The dialog opens showing the lead's current legal text.
        frm.Description = Me.PropertyLead.Legal
        ' Only OK writes the edited text back; any other result leaves Legal as it was.
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then Me.PropertyLead.Legal = frm.Description
        frm = Nothing
    End Sub
    Private Sub itmDirections_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDirections.ItemClick
        Dim frm As New dlgDescription
        frm.Title = "Property Directions"
        frm.Description = Me.PropertyLead.Directions
        ' Same OK-only rule as the legal description, applied to Directions.
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then Me.PropertyLead.Directions = frm.Description
        frm = Nothing
    End Sub

    Private Sub itmComparableDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmComparableDelete.ItemClick
        ' Comparable deletion goes through the list's DeleteComparable, not the DeleteEntities
        ' used by the other lists.
        UiPropertyComparableList1.DeleteComparable()
    End Sub

    Private Sub itmComparableNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmComparableNew.ItemClick
        ' Unlike the other lists, NewEntity for comparables takes this form as an argument.
        Me.UiPropertyComparableList1.NewEntity(Me)
    End Sub

    Private Sub itmComparableOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmComparableOpen.ItemClick
        Me.UiPropertyComparableList1.OpenEntity()
    End Sub

    Private Sub UiSchedule1_NewReminder_Click(ByVal Reminder As ReminderEntity) Handles UiSchedule1.NewReminder_Click
        ' Each new reminder from the schedule is wrapped in a link entity and added to the lead's
        ' reminder collection; there is no duplicate check here, unlike comparables.
        Dim prop As New PropertyreminderEntity
        prop.Reminder_ = Reminder
        ' No Nothing check: a reminder created with no lead loaded throws here.
        PropertyLead.Propertyreminder.Add(prop)
        prop = Nothing
    End Sub

    Private Sub itmReminderDay_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderDay.ItemClick
        ' Day, week, work week, month and timeline items each switch the schedule control's view;
        ' printing and reminder changes go to the same control.
        Me.UiSchedule1.ViewDay()
    End Sub
    Private Sub itmReminderDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderDelete.ItemClick
        Me.UiSchedule1.DeleteReminders()
    End Sub
    Private Sub itmReminderMonth_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderMonth.ItemClick
        Me.UiSchedule1.ViewMonth()
    End Sub

    Private Sub itmReminderNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderNew.ItemClick
        Me.UiSchedule1.NewReminder()
    End Sub

    Private Sub itmReminderOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderOpen.ItemClick
        Me.UiSchedule1.OpenReminder()
    End Sub

    Private Sub itmReminderPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderPrint.ItemClick
        Me.UiSchedule1.Print()
    End Sub

    Private Sub itmReminderPrintPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderPrintPreview.ItemClick
        Me.UiSchedule1.PrintPreview()
    End Sub

    Private Sub itmReminderTimeline_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderTimeline.ItemClick
        Me.UiSchedule1.ViewTimeline()
    End Sub

    Private Sub itmReminderWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderWeek.ItemClick
        Me.UiSchedule1.ViewWeek()
    End Sub

    Private Sub itmReminderWorkWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderWorkWeek.ItemClick
        Me.UiSchedule1.ViewWorkWeek()
    End Sub

    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        ' The home ribbon page is selected before the information control's Customize runs.
        RibbonControl.SelectedPage = Me.rpgHome
        Me.UiPropertyInformation1.Customize()
    End Sub
End Class
