' Loads a property lead into the owner-finance detail form's editor controls, writes the edited
' values back, saves the lead and its child collections, and routes toolbar clicks to the child
' controls. SetFields fills the controls from PropertyLead and hands each child control one of the
' lead's collections. Save first queues dirty children and the tracked removals on the shared uow,
' then copies the control values onto the lead, queues the lead if it changed, raises
' SaveEntity_Click and commits. Closing and deleting go through the optional Close_Click and
' DeleteEntity_Click callbacks; when Close_Click is not set, the form closes itself.
Imports DevExpress.XtraEditors

Partial Class frmOwnerFinanceProperty
    Inherits frmDetail

    ''' <summary>
    ''' Copies the lead's scalar fields into UiPropertyInformation1 and gives each list control one
    ''' of the lead's collection properties. Save later scans these same collection properties for
    ''' dirty entities and copies the scalar fields back from UiPropertyInformation1.
    ''' </summary>
    Protected Overrides Sub SetFields()
        ' A lead that already exists is filled from the database before its values are copied, so
        ' the form shows stored data. A new lead is used as it stands, so nothing is loaded for a
        ' record that has no row yet.
        If Not PropertyLead.IsNew Then
            Data.Builder.PropertyLeadBuilder.GetPropertyLeadData(PropertyLead)
        End If
        With UiPropertyInformation1
            .PropertyStatus = PropertyLead.Status
            .PropertyStyle = PropertyLead.Style
            .PropertyType = PropertyLead.Propertytype
            .Address = PropertyLead.Address
            .City = PropertyLead.City
            .State = PropertyLead.State
            .Zip = PropertyLead.Zip
            .County = PropertyLead.County
            ' Save does not read Area, WindowQuantity, InteriorDoors or GarageDoorQuantity back
            ' into the lead, so changes to these four controls are not copied onto the lead by
            ' this form.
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
        UiOfferList1.Entities = PropertyLead.Buyeroffer
        UiPropertyComparableList1.PropertyComps = PropertyLead.ComparablepropertyCollectionViaPropertycomparable
        UiSchedule1.ReminderList = PropertyLead.ReminderCollectionViaPropertyreminder
        uiRepairEstimate.Estimates = PropertyLead.Propertyrepairestimate
        ' The repair and cost estimate controls get the owning lead as well as its estimate
        ' collection.
        uiRepairEstimate.PropertyLead = PropertyLead
        UiCostEstimates.Estimates = PropertyLead.Propertycostestimate
        UiCostEstimates.PropertyLead = PropertyLead
    End Sub

    ''' <summary>
    ''' Any exception from queuing, from the SaveEntity_Click callback or from the commit is caught
    ''' and shown as a message, and the method then returns. When that happens, Clear is not
    ''' reached.
    ''' </summary>
    Public Sub Save()
        Try
            ' An empty module type is replaced with the owner-finance module name. This happens
            ' before the control values are copied at the end, so the lead's Module field receives
            ' the default rather than "".
            If Me.UiPropertyInformation1.ModuleType = "" Then
                Me.UiPropertyInformation1.ModuleType = Data.Builder.PropertyModuleTypes.GetModuleName(Data.Builder.PropertyModuleTypes.Modules.OwnerFinance)
            End If
            ' Each child collection follows the same pattern. If the DirtyEntities count is zero,
            ' the collection is skipped. Otherwise the whole collection is walked and only the
            ' entities with IsDirty set are queued, so unchanged rows are not written.
            If Me.PropertyLead.Propertycostestimate.DirtyEntities.Count > 0 Then
                For Each e As Data.EntityClasses.PropertycostestimateEntity In Me.PropertyLead.Propertycostestimate
                    If e.IsDirty Then Me.uow.AddForSave(e, True)
                Next
            End If

            If Me.PropertyLead.Propertyrepairestimate.DirtyEntities.Count > 0 Then
                For Each e As Data.EntityClasses.PropertyrepairestimateEntity In Me.PropertyLead.Propertyrepairestimate
                    If e.IsDirty Then Me.uow.AddForSave(e, True)
                Next
            End If

            If Me.PropertyLead.Note.DirtyEntities.Count > 0 Then
                For Each e As Data.EntityClasses.NoteEntity In Me.PropertyLead.Note
                    If e.IsDirty Then Me.uow.AddForSave(e, True)
                Next
            End If

            If Me.PropertyLead.Propertypicture.DirtyEntities.Count > 0 Then
                For Each e As Data.EntityClasses.PropertypictureEntity In Me.PropertyLead.Propertypicture
                    If e.IsDirty Then Me.uow.AddForSave(e, True)
                Next
            End If

            If Me.PropertyLead.File.DirtyEntities.Count > 0 Then
                For Each e As Data.EntityClasses.FileEntity In Me.PropertyLead.File
                    ' Files, liens, owners, comparables, purchase offers and reminder links are
                    ' queued through the four-argument AddForSave overload. The collections above
                    ' use the two-argument form.
                    If e.IsDirty Then Me.uow.AddForSave(e, Nothing, True, True)
                Next
            End If

            If Me.PropertyLead.Lien.DirtyEntities.Count > 0 Then
                For Each e As Data.EntityClasses.LienEntity In Me.PropertyLead.Lien
                    If e.IsDirty Then Me.uow.AddForSave(e, Nothing, True, True)
                Next
            End If

            If Me.PropertyLead.Propertyowner.DirtyEntities.Count > 0 Then
                For Each e As Data.EntityClasses.PropertyownerEntity In Me.PropertyLead.Propertyowner
                    If e.IsDirty Then Me.uow.AddForSave(e, Nothing, True, True)
                Next
            End If

            If Me.PropertyLead.Propertycomparable.DirtyEntities.Count > 0 Then
                For Each e As Data.EntityClasses.PropertycomparableEntity In Me.PropertyLead.Propertycomparable
                    If e.IsDirty Then Me.uow.AddForSave(e, Nothing, True, True)
                Next
            End If

            If Me.PropertyLead.Purchaseoffer.DirtyEntities.Count > 0 Then
                For Each e As Data.EntityClasses.PurchaseofferEntity In Me.PropertyLead.Purchaseoffer
                    If e.IsDirty Then Me.uow.AddForSave(e, Nothing, True, True)
                Next
            End If

            ' Only reminders that already exist and have changed are queued directly. A new dirty
            ' reminder is skipped here, so this loop does not add it to uow.
            For Each r As Data.EntityClasses.ReminderEntity In Me.PropertyLead.ReminderCollectionViaPropertyreminder.DirtyEntities
                If Not r.IsNew Then Me.uow.AddForSave(r, True)
            Next
            ' The link entities between the lead and its reminders are queued separately from the
            ' reminders themselves.
            If Me.PropertyLead.Propertyreminder.DirtyEntities.Count > 0 Then
                For Each e As Data.EntityClasses.PropertyreminderEntity In Me.PropertyLead.Propertyreminder
                    If e.IsDirty Then Me.uow.AddForSave(e, Nothing, True, True)
                Next
            End If

            ' Each tracker holds entities removed in the child controls. A non-empty tracker is
            ' queued for deletion in the same unit of work as the saves, and an empty tracker is
            ' skipped.
            If Me.ReminderTracker.Count > 0 Then Me.uow.AddCollectionForDelete(Me.ReminderTracker)

            If Me.NoteTracker.Count > 0 Then Me.uow.AddCollectionForDelete(Me.NoteTracker)

            If Me.PropertyComparableTracker.Count > 0 Then Me.uow.AddCollectionForDelete(Me.PropertyComparableTracker)

            If Me.FileTracker.Count > 0 Then Me.uow.AddCollectionForDelete(Me.FileTracker)

            If Me.LienTracker.Count > 0 Then Me.uow.AddCollectionForDelete(Me.LienTracker)

            If Me.PictureTracker.Count > 0 Then Me.uow.AddCollectionForDelete(Me.PictureTracker)

            If Me.OfferTracker.Count > 0 Then Me.uow.AddCollectionForDelete(Me.OfferTracker)

            If Me.ComparableTracker.Count > 0 Then Me.uow.AddCollectionForDelete(Me.ComparableTracker)

            If Me.CostEstimateTracker.Count > 0 Then Me.uow.AddCollectionForDelete(Me.CostEstimateTracker)

            If Me.RepairEstimateTracker.Count > 0 Then Me.uow.AddCollectionForDelete(Me.RepairEstimateTracker)

            ' The control values must be copied onto the lead before the IsDirty test below. If
            ' these assignments moved after it, edits made only in UiPropertyInformation1 would
            ' not be queued.
            With UiPropertyInformation1
                PropertyLead.Status = .PropertyStatus
                PropertyLead.Style = .PropertyStyle
                PropertyLead.Propertytype = .PropertyType
                PropertyLead.Address = .Address
                PropertyLead.City = .City
                PropertyLead.State = .State
                PropertyLead.Zip = .Zip
                PropertyLead.County = .County

                PropertyLead.Insurance = .Insurance
                PropertyLead.Taxes = .Taxes
                PropertyLead.Taxassessedvalue = .TaxAssessment
                PropertyLead.Yearbuilt = .Year
                PropertyLead.Beds = .Beds
                PropertyLead.Baths = .Baths
                PropertyLead.Totalrooms = .TotalRooms
                PropertyLead.Squarefeet = .SquareFeet
                PropertyLead.Lotsize = .LotSize

                PropertyLead.Heating = .Heating
                PropertyLead.Cooling = .Cooling
                PropertyLead.Foundation = .Foundation
                PropertyLead.Exterior = .Exterior
                PropertyLead.Garage = .Garage
                PropertyLead.Lockboxcode = .LockBoxCode
                PropertyLead.Module = .ModuleType
                PropertyLead.AssessorNumber = .AssessorNumber

                PropertyLead.Equity = .Equity
                PropertyLead.Fmv = .FMV
            End With

            ' The lead itself is queued only when one of its own fields changed. Dirty children
            ' were already queued above, whether or not the lead is queued.
            If Me.PropertyLead.IsDirty Then Me.uow.AddForSave(Me.PropertyLead, Nothing, True, True)

            ' The callback receives the updated lead before anything is committed. If the callback
            ' throws, control jumps to the Catch block, so SaveUnitOfWork is never called.
            If Not (Me.SaveEntity_Click Is Nothing) Then Me.SaveEntity_Click.Invoke(Me.PropertyLead)
            ' The commit runs only after every queue step has succeeded. Clear follows only when
            ' the commit does not throw.
            Database.SaveUnitOfWork(Me.uow)
            Clear()
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Property Was Not Saved")
        End Try
    End Sub

    Private Sub itmCompCalculations_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCompCalculations.ItemClick
        ' The subject property's square footage is converted with CDec and passed to the
        ' comparable calculations. If the value cannot be converted, CDec throws, and this handler
        ' has no exception handling.
        Me.UiPropertyComparableList1.ShowCalculations(CDec(UiPropertyInformation1.SquareFeet))
    End Sub

    ''' <summary>
    ''' This handler and the ones that follow each forward a toolbar click to one child control.
    ''' They keep no state of their own.
    ''' </summary>
    Private Sub itmCompAdd_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCompAdd.ItemClick
        Me.UiPropertyComparableList1.AddComparables()
    End Sub

    Private Sub itmCompImport_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCompImport.ItemClick
        Me.UiPropertyComparableList1.ImportComparables()
    End Sub

    Private Sub itmCompRemove_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCompRemove.ItemClick
        Me.UiPropertyComparableList1.RemoveComparable()
    End Sub

    Private Sub itmFileDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileDelete.ItemClick
        Me.UiFiles1.DeleteSelected()
    End Sub

    Private Sub itmFileNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileNew.ItemClick
        Me.UiFiles1.NewFile()
    End Sub

    Private Sub itmFileOpenContent_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileOpenContent.ItemClick
        Me.UiFiles1.OpenFile()
    End Sub

    Private Sub itmFileSaveAs_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileSaveAs.ItemClick
        Me.UiFiles1.SaveAs()
    End Sub

    Private Sub itmImageDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImageDelete.ItemClick
        Me.UiPropertyPicture1.DeleteImage()
    End Sub

    Private Sub itmImageLoad_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImageLoad.ItemClick
        Me.UiPropertyPicture1.LoadImage()
    End Sub

    Private Sub itmImageNext_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImageNext.ItemClick
        Me.UiPropertyPicture1.NextPict()
    End Sub

    Private Sub itmImagePrev_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImagePrev.ItemClick
        Me.UiPropertyPicture1.PrevPict()
    End Sub

    Private Sub itmLienDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLienDelete.ItemClick
        Me.UiLienList1.DeleteEntities()
    End Sub

    Private Sub itmLienNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLienNew.ItemClick
        Me.UiLienList1.NewEntity()
    End Sub

    Private Sub itmLienOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLienOpen.ItemClick
        Me.UiLienList1.OpenEntity()
    End Sub

    Private Sub itmNoteDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteDelete.ItemClick
        Me.UiNotes1.Delete()
    End Sub

    Private Sub itmNoteNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteNew.ItemClick
        Me.UiNotes1.NewNote()
    End Sub

    Private Sub itmNoteOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteOpen.ItemClick
        Me.UiNotes1.OpenNote()
    End Sub

    Private Sub itmNotePrint_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNotePrint.ItemClick
        Me.UiNotes1.PrintNote()
    End Sub

    Private Sub itmNotePrintPreview_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNotePrintPreview.ItemClick
        Me.UiNotes1.PrintPreviewNote()
    End Sub

    ''' <summary>
    ''' Closing goes through FormClose so that a Close_Click callback, when one is set, decides how
    ''' the form is closed.
    ''' </summary>
    Private Sub itmPropertyClose_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyClose.ItemClick
        Me.FormClose()
    End Sub

    ''' <summary>
    ''' When Close_Click is Nothing, the form closes itself. When it is set, the callback receives
    ''' the form and Me.Close is not called here. Because the method is Overridable, derived forms
    ''' can change this behaviour.
    ''' </summary>
    Protected Overridable Sub FormClose()
        If Me.Close_Click Is Nothing Then
            Me.Close()
        Else
            Me.Close_Click.Invoke(Me)
        End If
    End Sub

    Private Sub itmPropertyDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyDelete.ItemClick
        ' Deletion proceeds only when the user answers Yes. Any other answer leaves the lead and
        ' the form as they are.
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Property?", "Delete Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Try
                ' The callback runs before the database delete. If the callback throws, nothing is
                ' deleted and the form stays open.
                If Not (Me.DeleteEntity_Click Is Nothing) Then Me.DeleteEntity_Click.Invoke(Me.PropertyLead)
                Database.DeleteEntity(Me.PropertyLead)
                ' The form is closed only after the database delete succeeds. On failure the error
                ' is shown and the form remains open.
                Me.FormClose()
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Deletion Error.")
            End Try
        End If
    End Sub
End Class
