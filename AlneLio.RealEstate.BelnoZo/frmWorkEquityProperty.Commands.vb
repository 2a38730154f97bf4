' Moves a property lead's data between the PropertyLead entity and the form's child controls, and
' writes edits back through the shared unit of work uow. SetFields fills the controls from the
' lead, loading stored data first when the lead already exists. Save runs the other way: it queues
' dirty child entities, queues the tracker collections for deletion, copies the information
' control's values onto the lead, queues the lead if it changed, then saves the unit of work and
' clears the form. Toolbar item handlers pass each click straight to the matching child control,
' and closing goes through the overridable FormClose.
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data
Partial Public Class frmWorkEquityProperty
    Inherits frmDetail

    ''' <summary>
    '''  Populate Fields on user interface
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetFields()
        ' GetPropertyLeadData is called only for a lead already in storage (IsNew is False). A new
        ' lead skips the load, so the controls show whatever the in-memory entity holds.
        If PropertyLead.IsNew = False Then
            PropertyLeadBuilder.GetPropertyLeadData(PropertyLead)
        End If
        'Property Information Fields
        With UiPropertyInformation1
            ' Scalar values are copied one way into the information control here. Save copies them
            ' back onto the lead later, so values edited in the control reach the entity only when
            ' Save runs.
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

        'Populate Form with Information
        UiNotes1.Notes = PropertyLead.Note
        ' Controls are given the lead's own collections and related lists. Save later looks for
        ' dirty and tracked entities in these PropertyLead collections, not in the controls.
        UiFiles1.DocumentList = PropertyLead.File
        UiLienList1.Entities = PropertyLead.Lien
        UiPropertyPicture1.Pictures = PropertyLead.Propertypicture
        UiPurchaseOfferList1.Entities = PropertyLead.Purchaseoffer
        UiPropertyComparableList1.PropertyComps = PropertyLead.ComparablepropertyCollectionViaPropertycomparable
        UiSchedule1.ReminderList = PropertyLead.ReminderCollectionViaPropertyreminder
        uiRepairEstimate.Estimates = PropertyLead.Propertyrepairestimate
        ' The repair and cost estimate controls receive the lead itself as well as their estimate
        ' collection.
        uiRepairEstimate.PropertyLead = PropertyLead
        UiCostEstimates.Estimates = PropertyLead.Propertycostestimate
        UiCostEstimates.PropertyLead = PropertyLead
    End Sub

    ''' <summary>
    ''' Saves property Back to database
    ''' </summary>
    Public Sub Save()
        ' Any exception from queuing, the save callback or SaveUnitOfWork goes to the message box
        ' below, with the full exception text. Clear is then skipped, so the form keeps the user's
        ' entries and Save can be tried again.
        Try
            'Set default values on save
            If UiPropertyInformation1.ModuleType = "" Then
                ' An empty module type is replaced with the EQUITY module name. This happens
                ' before the information fields are copied onto the lead, so the lead is stored
                ' under that module.
                UiPropertyInformation1.ModuleType = PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.EQUITY)
            End If

            ' Each child collection uses the same pattern. Its DirtyEntities count is checked
            ' first, then every member is walked and only those with IsDirty set are queued. A
            ' collection with no changes adds nothing to the unit of work.
            If PropertyLead.Propertycostestimate.DirtyEntities.Count > 0 Then
                For Each y As PropertycostestimateEntity In PropertyLead.Propertycostestimate
                    If y.IsDirty Then
                        ' Cost estimates, repair estimates, notes and pictures use the
                        ' two-argument AddForSave with True as the refetch flag. The collections
                        ' below pass Nothing as the restriction and True for both refetch and
                        ' recursive save, so entities related to them can be saved along with
                        ' them.
                        uow.AddForSave(y, True)
                    End If
                Next
            End If

            If PropertyLead.Propertyrepairestimate.DirtyEntities.Count > 0 Then
                For Each y As PropertyrepairestimateEntity In PropertyLead.Propertyrepairestimate
                    If y.IsDirty Then
                        uow.AddForSave(y, True)
                    End If
                Next
            End If

            If PropertyLead.Note.DirtyEntities.Count > 0 Then
                For Each y As NoteEntity In PropertyLead.Note
                    If y.IsDirty Then
                        uow.AddForSave(y, True)
                    End If
                Next
            End If

            If PropertyLead.Propertypicture.DirtyEntities.Count > 0 Then
                For Each y As PropertypictureEntity In PropertyLead.Propertypicture
                    If y.IsDirty Then
                        uow.AddForSave(y, True)
                    End If
                Next
            End If

            'http://www.llblgen.com/pro/DocumentationV20/tp_working_with_entities_persistence_recursive_persistence.html
            If PropertyLead.File.DirtyEntities.Count > 0 Then
                For Each y As FileEntity In PropertyLead.File
                    If y.IsDirty Then
                        uow.AddForSave(y, Nothing, True, True)
                    End If
                Next
            End If

            If PropertyLead.Lien.DirtyEntities.Count > 0 Then
                For Each y As LienEntity In PropertyLead.Lien
                    If y.IsDirty Then
                        uow.AddForSave(y, Nothing, True, True)
                    End If
                Next
            End If

            If PropertyLead.Propertyowner.DirtyEntities.Count > 0 Then
                For Each y As PropertyownerEntity In PropertyLead.Propertyowner
                    If y.IsDirty Then
                        uow.AddForSave(y, Nothing, True, True)
                    End If
                Next
            End If

            If PropertyLead.Propertycomparable.DirtyEntities.Count > 0 Then
                For Each y As PropertycomparableEntity In PropertyLead.Propertycomparable
                    If y.IsDirty Then
                        uow.AddForSave(y, Nothing, True, True)
                    End If
                Next
            End If

            If PropertyLead.Purchaseoffer.DirtyEntities.Count > 0 Then
                For Each y As PurchaseofferEntity In PropertyLead.Purchaseoffer
                    If y.IsDirty Then
                        uow.AddForSave(y, Nothing, True, True)
                    End If
                Next
            End If

            ' Reminders reached through the reminder link are read from DirtyEntities directly.
            ' Only reminders that are dirty and already stored are queued here; new reminders are
            ' left out of this loop.
            For Each r As ReminderEntity In PropertyLead.ReminderCollectionViaPropertyreminder.DirtyEntities
                If Not r.IsNew Then uow.AddForSave(r, True)
            Next
            ' The link entities joining the lead to its reminders are queued recursively, like the
            ' other related collections.
            If PropertyLead.Propertyreminder.DirtyEntities.Count > 0 Then
                For Each y As PropertyreminderEntity In PropertyLead.Propertyreminder
                    If y.IsDirty Then
                        uow.AddForSave(y, Nothing, True, True)
                    End If
                Next
            End If

            'http://www.llblgen.com/pro/DocumentationV20/tp_working_with_entities_persistence_deletes.html
            ''Reminder Tracker
            If ReminderTracker.Count > 0 Then
                ' Each non-empty tracker collection is handed to the same unit of work as the
                ' saves, so the single SaveUnitOfWork call below processes deletes and saves
                ' together. An empty tracker adds nothing.
                uow.AddCollectionForDelete(ReminderTracker)
            End If

            ''Note Tracker
            If NoteTracker.Count > 0 Then
                uow.AddCollectionForDelete(NoteTracker)
            End If

            ''Comparable Tracker
            If PropertyComparableTracker.Count > 0 Then
                uow.AddCollectionForDelete(PropertyComparableTracker)
            End If

            ''Owner Tracker
            If PropertyOwnerTracker.Count > 0 Then
                uow.AddCollectionForDelete(PropertyOwnerTracker)
            End If

            ''Seller Tracker
            If SellerTracker.Count > 0 Then
                uow.AddCollectionForDelete(SellerTracker)
            End If

            ''File Tracker
            If FileTracker.Count > 0 Then
                uow.AddCollectionForDelete(FileTracker)
            End If

            ''Lien Tracker
            If LienTracker.Count > 0 Then
                uow.AddCollectionForDelete(LienTracker)
            End If

            ''Picture Tracker
            If PictureTracker.Count > 0 Then
                uow.AddCollectionForDelete(PictureTracker)
            End If

            ''Offer Tracker
            If OfferTracker.Count > 0 Then
                uow.AddCollectionForDelete(OfferTracker)
            End If

            ''Comparable Tracker
            If ComparableTracker.Count > 0 Then
                ' ComparableTracker is queued separately from PropertyComparableTracker above, so
                ' both collections can hold entities for deletion.
                uow.AddCollectionForDelete(ComparableTracker)
            End If

            ''Cost Estimate Tracker
            If CostEstimateTracker.Count > 0 Then
                uow.AddCollectionForDelete(CostEstimateTracker)
            End If

            ''Repair Estimate Tracker
            If RepairEstimateTracker.Count > 0 Then
                uow.AddCollectionForDelete(RepairEstimateTracker)
            End If

            ' Control values are copied onto the lead only after the child collections are queued,
            ' and before the IsDirty check below. That check depends on these assignments to
            ' notice edits made in the information control.
            With UiPropertyInformation1
                'Save Property Information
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

            ' The lead is queued only if a field actually changed. Saving it recursively with
            ' refetch can also reach related entities that were not queued above.
            If PropertyLead.IsDirty Then
                uow.AddForSave(PropertyLead, Nothing, True, True)
            End If

            ' The optional SaveEntity_Click callback receives the lead after it is queued but
            ' before SaveUnitOfWork runs. The handler therefore sees the form's values on the lead
            ' while they are not yet stored.
            If SaveEntity_Click IsNot Nothing Then SaveEntity_Click(PropertyLead)
            ' Everything queued in uow, both saves and deletions, is handed to SaveUnitOfWork in
            ' one call.
            Database.SaveUnitOfWork(uow)
            ' Clear is reached only when SaveUnitOfWork returned without throwing.
            Clear()
        Catch exc As Exception
            ' The message shows the whole exception text, including the stack trace, under the
            ' caption "Property Was Not Saved".
            XtraMessageBox.Show(exc.ToString(), "Property Was Not Saved")
        End Try
    End Sub

    ''' <summary>
    ''' Each item handler from here on passes its click to a single method of one control and holds
    ''' no logic of its own.
    ''' </summary>
    Private Sub itmCompCalculations_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCompCalculations.ItemClick
        ' The comparable list receives the subject property's square footage as Decimal for its
        ' calculations. CDec throws if the value cannot be converted, and this handler has no Try,
        ' so such an error is not caught here.
        UiPropertyComparableList1.ShowCalculations(CDec(UiPropertyInformation1.SquareFeet))
    End Sub

    Private Sub itmCompAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCompAdd.ItemClick
        UiPropertyComparableList1.AddComparables()
    End Sub

    Private Sub itmCompImport_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCompImport.ItemClick
        UiPropertyComparableList1.ImportComparables()
    End Sub

    Private Sub itmCompRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCompRemove.ItemClick
        UiPropertyComparableList1.RemoveComparable()
    End Sub

    ''' <summary>
    ''' The file buttons (delete, new, open content, save as) map directly onto UiFiles1 methods.
    ''' </summary>
    Private Sub itmFileDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileDelete.ItemClick
        UiFiles1.DeleteSelected()
    End Sub

    Private Sub itmFileNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileNew.ItemClick
        UiFiles1.NewFile()
    End Sub

    Private Sub itmFileOpenContent_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileOpenContent.ItemClick
        UiFiles1.OpenFile()
    End Sub

    Private Sub itmFileSaveAs_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileSaveAs.ItemClick
        UiFiles1.SaveAs()
    End Sub

    ''' <summary>
    ''' The image buttons work on UiPropertyPicture1, including stepping to the next or previous
    ''' picture.
    ''' </summary>
    Private Sub itmImageDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImageDelete.ItemClick
        UiPropertyPicture1.DeleteImage()
    End Sub

    Private Sub itmImageLoad_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImageLoad.ItemClick
        UiPropertyPicture1.LoadImage()
    End Sub

    Private Sub itmImageNext_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImageNext.ItemClick
        UiPropertyPicture1.NextPict()
    End Sub

    Private Sub itmImagePrev_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImagePrev.ItemClick
        UiPropertyPicture1.PrevPict()
    End Sub

    ''' <summary>
    ''' The lien buttons call the entity list methods on UiLienList1: delete, new and open.
    ''' </summary>
    Private Sub itmLienDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLienDelete.ItemClick
        UiLienList1.DeleteEntities()
    End Sub

    Private Sub itmLienNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLienNew.ItemClick
        UiLienList1.NewEntity()
    End Sub

    Private Sub itmLienOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLienOpen.ItemClick
        UiLienList1.OpenEntity()
    End Sub

    ''' <summary>
    ''' The note buttons act on UiNotes1, covering delete, new, open, print and print preview.
    ''' </summary>
    Private Sub itmNoteDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteDelete.ItemClick
        UiNotes1.Delete()
    End Sub

    Private Sub itmNoteNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteNew.ItemClick
        UiNotes1.NewNote()
    End Sub

    Private Sub itmNoteOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteOpen.ItemClick
        UiNotes1.OpenNote()
    End Sub

    Private Sub itmNotePrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNotePrint.ItemClick
        UiNotes1.PrintNote()
    End Sub

    Private Sub itmNotePrintPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNotePrintPreview.ItemClick
        UiNotes1.PrintPreviewNote()
    End Sub

    ''' <summary>
    ''' The close button goes through FormClose rather than Me.Close, so an attached Close_Click
    ''' handler can take over closing.
    ''' </summary>
    Private Sub itmPropertyClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyClose.ItemClick
        FormClose()
    End Sub

    ''' <summary>
    ''' Close_Click is the delegate set through CloseClick. It is Nothing when no
    ''' handler is attached, and then the form closes itself. Otherwise closing is left to the
    ''' handler, which receives this form.
    ''' </summary>
    Protected Overridable Sub FormClose()
        If Close_Click Is Nothing Then
            Me.Close()
        Else
            Close_Click(Me)
        End If
    End Sub

End Class
