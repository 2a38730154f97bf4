' Handles the ribbon commands and child-control events of a retail property detail form that edits
' one PropertyLead entity. Most ribbon clicks for offers, cost and repair estimates, comparables
' and reminders are passed straight to the matching embedded list or schedule control. Change
' events from the property-information control copy values onto PropertyLead, casting it to
' PropertyEntity for fields reached only through that type. Comparable and reminder events add or
' remove link entities in PropertyLead's child collections. Deleting and creating a property first
' defer to the optional DeleteEntity_Click and NewEntity_Click delegates.
Imports DevExpress.XtraBars
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.DatabaseSpecific
Imports AlneLio.RealEstate.WIN
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraEditors

Partial Public Class frmRetailProperty
    Inherits frmDetail


    ''' <summary>
    ''' Runs only after the user answers Yes. Any exception from the callback, the delete or closing
    ''' the form is shown in full, and the form then stays open.
    ''' </summary>
    Private Sub itmPropertyDelete_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmPropertyDelete.ItemClick

        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Property?", "Delete Confirm", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Try
                ' The delegate gets the lead before the database delete, so it has already run
                ' even if the delete then fails.
                If Not Me.DeleteEntity_Click Is Nothing Then
                    Me.DeleteEntity_Click.Invoke(Me.PropertyLead)
                End If

                ' The form closes only after the delete call returns without throwing.
                Database.DeleteEntity(PropertyLead)
                FormClose()
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Deletion Error.")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' When a NewEntity_Click delegate is set, it takes over the whole operation and no form is
    ''' built here.
    ''' </summary>
    Private Sub itmPropertyNew_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmPropertyNew.ItemClick

        If Not Me.NewEntity_Click Is Nothing Then
            Me.NewEntity_Click.Invoke(Me)
            Exit Sub
        End If

        ' The new form edits a fresh, empty PropertyleadEntity and is wrapped in a frmContainer.
        Dim PropertyForm As New frmRetailProperty(New PropertyleadEntity)
        Dim Confirm As New frmContainer(PropertyForm)

        ' Wiring CloseClick to the container's CloseForm lets the inner form close its container.
        PropertyForm.CloseClick = AddressOf Confirm.CloseForm

        Confirm.Text = "Property"

        PropertyForm.Show()
        ' Clears only this local reference; the shown form stays open.
        PropertyForm = Nothing

    End Sub

    Private Sub itmPropertyRefresh_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmPropertyRefresh.ItemClick

        SetFields()
        Clear()

    End Sub

    Private Sub itmPropertySave_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmPropertySave.ItemClick

        Save()

    End Sub

    Private Sub UiLienList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiLienList1.ShowForm
        ' Makes the lien form a sibling of this form under the same MDI parent instead of a
        ' free-standing window.
        frm.MdiParent = MdiParent
        frm.Text = "Lien"
    End Sub

    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        ' Same pattern as the lien form, with its own title.
        frm.MdiParent = MdiParent
        frm.Text = "Property Note"
    End Sub

    Private Sub UiPropertyComparableList1_AddComparable_Click(ByVal Comparable As AlneLio.RealEstate.Data.EntityClasses.ComparablepropertyEntity) Handles UiPropertyComparableList1.AddComparable_Click

        ' Guards against duplicates: if the lead already links to this comparable by id, nothing
        ' is added.
        For Each PropertyComparable As PropertycomparableEntity In PropertyLead.Propertycomparable
            If PropertyComparable.Comparableid = Comparable.Comparablepropertyid Then Exit Sub
        Next
        ' The new link entity is added to both the lead's and the comparable's collections, so it
        ' belongs to both sides of the relation.
        Dim PComparable As New PropertycomparableEntity
        PropertyLead.Propertycomparable.Add(PComparable)
        Comparable.Propertycomparable.Add(PComparable)
        PComparable = Nothing

    End Sub

    Private Sub UiPropertyComparableList1_RemoveComparable_Click(ByVal Comparable As AlneLio.RealEstate.Data.EntityClasses.ComparablepropertyEntity) Handles UiPropertyComparableList1.RemoveComparable_Click

        Dim PropertyComparable As PropertycomparableEntity
        ' Only the first link whose Comparableid matches is removed.
        For Each PropertyComparable In PropertyLead.Propertycomparable
            If PropertyComparable.Comparableid = Comparable.Comparablepropertyid Then
                PropertyLead.Propertycomparable.Remove(PropertyComparable)
                ' Leaving the loop right after Remove means the enumeration never continues over
                ' the collection it just changed, which For Each would not allow.
                Exit For
            End If
        Next
        PropertyComparable = Nothing

    End Sub

    Private Sub itmOfferDelete_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmOfferDelete.ItemClick

        UiPurchaseOfferList1.DeleteEntities()

    End Sub

    Private Sub itmOfferNew_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)


        UiPurchaseOfferList1.NewEntity()

    End Sub

    Private Sub itmOfferOpen_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmOfferOpen.ItemClick

        UiPurchaseOfferList1.OpenEntity()

    End Sub

    Private Sub UiPropertyInformation1_Area_Changed(ByVal value As AlneLio.RealEstate.Data.EntityClasses.AreaEntity) Handles UiPropertyInformation1.Area_Changed
        ' CType on the lead throws InvalidCastException if the loaded lead is not a
        ' PropertyEntity; the same holds for every PropertyEntity cast below.
        CType(PropertyLead, PropertyEntity).Area_ = value
    End Sub

    Private Sub UiPropertyInformation1_BathroomQTY_Changed(ByVal value As String) Handles UiPropertyInformation1.BathroomQTY_Changed

        ' Conversion follows the current culture, so "2.5" becomes 2.5 baths where the period is
        ' the decimal separator.
        If Not Me.PropertyLead Is Nothing AndAlso Not Me.PropertyLead Is Nothing AndAlso Not Me.PropertyLead Is Nothing AndAlso Not String.IsNullOrEmpty(value) Then
            ' The string is converted to Decimal; empty text is skipped, and non-numeric text
            ' makes the conversion throw.
            CType(Me.PropertyLead, PropertyEntity).Baths = CType(value, Decimal)
        End If

    End Sub

    ''' <summary>
    ''' The event's value argument is not used; both inputs are read from the controls.
    ''' </summary>
    Private Sub UiPropertyInformation1_EquityButton_Clicked(ByVal value As Decimal) Handles UiPropertyInformation1.EquityButton_Clicked

        ' A fair market value of zero leaves Equity as it is.
        If UiPropertyInformation1.FMV = 0 Then Exit Sub

        ' For example, FMV 200000 with liens totalling 150000 sets Equity to 50000; liens above
        ' FMV give a negative figure.
        UiPropertyInformation1.Equity = UiPropertyInformation1.FMV - Me.UiLienList1.TotalLienAmount

    End Sub

    Private Sub UiPropertyInformation1_FMVButton_Clicked(ByVal value As Decimal) Handles UiPropertyInformation1.FMVButton_Clicked
        ' Kept as it is when there are no comparables or no square footage to base a value on.
        If UiPropertyComparableList1.GetFMV(CDec(UiPropertyInformation1.SquareFeet)) = 0 Then Return
        ' GetFMV is evaluated a second time with the same square footage to produce the value
        ' assigned.
        UiPropertyInformation1.FMV = UiPropertyComparableList1.GetFMV(CDec(UiPropertyInformation1.SquareFeet))
    End Sub

    ''' <summary>
    ''' The quantity handlers here and below write the integer directly onto the lead and do nothing
    ''' while no lead is loaded.
    ''' </summary>
    Private Sub UiPropertyInformation1_GaragDoorQuantity_Changed(ByVal value As Integer) Handles UiPropertyInformation1.GaragDoorQuantity_Changed

        If Not Me.PropertyLead Is Nothing Then

            Me.PropertyLead.Garagedoorqty = value

        End If

    End Sub

    Private Sub UiPropertyInformation1_IndoorQuantity_Changed(ByVal value As Integer) Handles UiPropertyInformation1.IndoorQuantity_Changed

        If Not Me.PropertyLead Is Nothing Then

            Me.PropertyLead.Doorqty = value

        End If

    End Sub

    Private Sub UiPropertyInformation1_SquareFeet_Changed(ByVal value As String) Handles UiPropertyInformation1.SquareFeet_Changed

        If Not Me.PropertyLead Is Nothing Then

            ' The value comes from the control's SquareFeet property, not from the event argument.
            CType(Me.PropertyLead, PropertyEntity).Squarefeet = CDec(UiPropertyInformation1.SquareFeet)

        End If

    End Sub

    ''' <summary>
    ''' The cost and repair estimate ribbon items only forward to their list controls, which handle
    ''' the selection, deletion and new-row logic.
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
        ' Add runs a separate operation on the list control from New.
        UiCostEstimates.AddCostEstimates()
    End Sub

    Private Sub itmRepairEstimateAdd_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmRepairEstimateAdd.ItemClick
        uiRepairEstimate.AddRepairEstimates()
    End Sub

    Private Sub UiPropertyInformation1_WindowQuantity_Changed(ByVal value As Integer) Handles UiPropertyInformation1.WindowQuantity_Changed
        If Not Me.PropertyLead Is Nothing Then

            Me.PropertyLead.Windowqty = value

        End If
    End Sub

    ''' <summary>
    ''' Edits Legal in a modal dialog. The lead changes only when the dialog returns OK, so Cancel
    ''' leaves the text untouched.
    ''' </summary>
    Private Sub itmLegal_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmLegal.ItemClick

        Dim LegalDescription As New dlgDescription
        LegalDescription.Title = "Legal Description"
        LegalDescription.Description = CType(Me.PropertyLead, PropertyEntity).Legal
        If LegalDescription.ShowDialog = Windows.Forms.DialogResult.OK Then

            CType(Me.PropertyLead, PropertyEntity).Legal = LegalDescription.Description

        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        LegalDescription.Dispose()
        LegalDescription = Nothing

    End Sub

    ''' <summary>
    ''' Same dialog pattern as the legal description, applied to Directions.
    ''' </summary>
    Private Sub itmDirections_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmDirections.ItemClick
        Dim Directions As New dlgDescription
        Directions.Title = "Property Directions"
        Directions.Description = CType(Me.PropertyLead, PropertyEntity).Directions
        If Directions.ShowDialog = Windows.Forms.DialogResult.OK Then

            CType(Me.PropertyLead, PropertyEntity).Directions = Directions.Description

        End If
        ' The modal dialog is disposed explicitly for the same reason as the legal-description
        ' dialog.
        Directions.Dispose()
        Directions = Nothing


    End Sub

    ''' <summary>
    ''' The comparable ribbon items only forward to the comparable list control.
    ''' </summary>
    Private Sub itmComparableDelete_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmComparableDelete.ItemClick

        UiPropertyComparableList1.DeleteComparable()

    End Sub

    Private Sub itmComparableNew_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmComparableNew.ItemClick
        ' This form is passed to the list control so the new comparable can be tied to it.
        UiPropertyComparableList1.NewEntity(Me)
    End Sub

    Private Sub itmComparableOpen_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmComparableOpen.ItemClick


        UiPropertyComparableList1.OpenEntity()

    End Sub

    ''' <summary>
    ''' Wraps the reminder in a PropertyreminderEntity link and adds it to the lead's collection, so
    ''' it is linked to this property.
    ''' </summary>
    Private Sub UiSchedule1_NewReminder_Click(ByVal Reminder As ReminderEntity) Handles UiSchedule1.NewReminder_Click

        Dim PropertyReminder As New PropertyreminderEntity
        PropertyReminder.Reminder_ = Reminder
        Me.PropertyLead.Propertyreminder.Add(PropertyReminder)
        PropertyReminder = Nothing

    End Sub

    ''' <summary>
    ''' The Day, Week, Work Week, Month and Timeline items each switch the schedule control's view.
    ''' </summary>
    Private Sub itmReminderDay_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmReminderDay.ItemClick

        UiSchedule1.ViewDay()

    End Sub

    ''' <summary>
    ''' The reminder delete, new, open, print and preview items are passed on to the schedule
    ''' control unchanged.
    ''' </summary>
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

    Private Sub itmCustomize_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles itmCustomize.ItemClick

        ' The Home ribbon page is selected before customization starts on the property-information
        ' control.
        Me.RibbonControl.SelectedPage = rpgHome

        UiPropertyInformation1.Customize()

    End Sub

End Class
