' Shows a retail property lead in child editor controls and writes edits back to the database as
' one unit of work. SetFields loads the lead (fetching stored data first when it is not new) and
' gives its field values and related collections to the controls. Save queues every dirty related
' entity, then the pending deletions, then copies the edited fields back onto PropertyLead and
' queues the lead if it changed. After the caller's save callback runs, it commits and clears the
' form. The toolbar handlers at the end pass each command to the child control that owns that tab,
' and closing goes through FormClose so a host can take over.
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.SystemFramework.Application
Imports AlneLio.SystemFramework
Imports System.Windows.Forms
Imports AlneLio.RealEstate.Data
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports DevExpress.XtraBars
Partial Public Class frmRetailProperty
    Inherits frmDetail

#Region "methods"
    ''' <summary>
    ''' An existing lead is refreshed through PropertyLeadBuilder before its values are shown; a new
    ''' lead has nothing stored, so the fetch is skipped and its current values are shown as they
    ''' are.
    ''' </summary>
    Protected Overrides Sub SetFields()
        If PropertyLead.IsNew = False Then
            PropertyLeadBuilder.GetPropertyLeadData(PropertyLead)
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
        ' The related collections are given to the list controls instead of copies of their rows.
        ' Save later checks DirtyEntities on these same PropertyLead collections, so edits made in
        ' a control reach the database only if the control changes the collection it was given.
        UiNotes1.Notes = PropertyLead.Note
        UiFiles1.DocumentList = PropertyLead.File
        UiLienList1.Entities = PropertyLead.Lien
        UiPropertyPicture1.Pictures = PropertyLead.Propertypicture
        UiPurchaseOfferList1.Entities = PropertyLead.Purchaseoffer
        UiPropertyComparableList1.PropertyComps = PropertyLead.ComparablepropertyCollectionViaPropertycomparable
        UiSchedule1.ReminderList = PropertyLead.ReminderCollectionViaPropertyreminder
        ' The estimate controls also receive the lead itself, not just its estimate rows.
        uiRepairEstimate.Estimates = PropertyLead.Propertyrepairestimate
        uiRepairEstimate.PropertyLead = PropertyLead
        UiCostEstimates.Estimates = PropertyLead.Propertycostestimate
        UiCostEstimates.PropertyLead = PropertyLead
    End Sub

    ''' <summary>
    ''' Queues all changes on the form's unit of work and commits them together. Any exception is
    ''' caught and shown in a message box, and in that case Clear is not reached.
    ''' </summary>
    Public Sub Save()
        Dim costEstimate As PropertycostestimateEntity
        Dim repairEstimate As PropertyrepairestimateEntity
        Dim note As NoteEntity
        Dim image As PropertypictureEntity
        Dim file As FileEntity
        Dim Lien As LienEntity
        Dim PropertyOwner As PropertyownerEntity
        Dim PropertyComp As PropertycomparableEntity
        Dim offer As PurchaseofferEntity
        Dim reminder As PropertyreminderEntity

        Try
            'set the moduletype first (every file will need this)
            If UiPropertyInformation1.ModuleType = "" Then
                ' An empty module type defaults to the Retail module name. This must happen before
                ' the field copy further down, because that copy sets PropertyLead.Module from
                ' this control value.
                UiPropertyInformation1.ModuleType = PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.Retail)
            End If
            'cost and repair estimates
            If PropertyLead.Propertycostestimate.DirtyEntities.Count > 0 Then
                For Each costEstimate In PropertyLead.Propertycostestimate
                    If costEstimate.IsDirty Then
                        uow.AddForSave(costEstimate, True)
                    End If
                Next
                costEstimate = Nothing
            End If
            If PropertyLead.Propertyrepairestimate.DirtyEntities.Count > 0 Then
                For Each repairEstimate In PropertyLead.Propertyrepairestimate
                    If repairEstimate.IsDirty Then
                        uow.AddForSave(repairEstimate, True)
                    End If
                Next
                repairEstimate = Nothing
            End If
            'notes
            If PropertyLead.Note.DirtyEntities.Count > 0 Then
                For Each note In PropertyLead.Note
                    If note.IsDirty Then
                        uow.AddForSave(note, True)
                    End If
                Next
                note = Nothing
            End If
            'images
            If PropertyLead.Propertypicture.DirtyEntities.Count > 0 Then
                For Each image In PropertyLead.Propertypicture
                    If image.IsDirty Then
                        uow.AddForSave(image, True)
                    End If
                Next
                image = Nothing
            End If
            'files
            If PropertyLead.File.DirtyEntities.Count > 0 Then
                For Each file In PropertyLead.File
                    If file.IsDirty Then
                        ' The four-argument AddForSave passes Nothing as the save restriction and
                        ' True for both refetch after save and recursive save of related entities.
                        uow.AddForSave(file, Nothing, True, True)
                    End If
                Next
                file = Nothing
            End If
            'liens
            If PropertyLead.Lien.DirtyEntities.Count > 0 Then
                For Each Lien In PropertyLead.Lien
                    If Lien.IsDirty Then
                        uow.AddForSave(Lien, Nothing, True, True)
                    End If
                Next
                Lien = Nothing
            End If
            'owners
            If PropertyLead.Propertyowner.DirtyEntities.Count > 0 Then
                For Each PropertyOwner In PropertyLead.Propertyowner
                    If PropertyOwner.IsDirty Then
                        uow.AddForSave(PropertyOwner, Nothing, True, True)
                    End If
                Next
                PropertyOwner = Nothing
            End If
            'comparables
            If PropertyLead.Propertycomparable.DirtyEntities.Count > 0 Then
                For Each PropertyComp In PropertyLead.Propertycomparable
                    If PropertyComp.IsDirty Then
                        uow.AddForSave(PropertyComp, Nothing, True, True)
                    End If
                Next
                PropertyComp = Nothing
            End If
            'offers
            If PropertyLead.Purchaseoffer.DirtyEntities.Count > 0 Then
                For Each offer In PropertyLead.Purchaseoffer
                    If offer.IsDirty Then
                        uow.AddForSave(offer, Nothing, True, True)
                    End If
                Next
                offer = Nothing
            End If
            'reminders
            For Each r As ReminderEntity In PropertyLead.ReminderCollectionViaPropertyreminder.DirtyEntities
                If Not r.IsNew Then uow.AddForSave(r, True)
            Next
            If PropertyLead.Propertyreminder.DirtyEntities.Count > 0 Then
                For Each reminder In PropertyLead.Propertyreminder
                    If reminder.IsDirty Then
                        uow.AddForSave(reminder, Nothing, True, True)
                    End If
                Next
                reminder = Nothing
            End If
            ' Each tracker holds entities the user removed. A tracker is queued for deletion only
            ' when it has entries, so an empty tracker adds nothing to the unit of work.
            If ReminderTracker.Count > 0 Then uow.AddCollectionForDelete(ReminderTracker)
            If NoteTracker.Count > 0 Then uow.AddCollectionForDelete(NoteTracker)
            If PropertyComparableTracker.Count > 0 Then uow.AddCollectionForDelete(PropertyComparableTracker)
            If PropertyOwnerTracker.Count > 0 Then uow.AddCollectionForDelete(PropertyOwnerTracker)
            If SellerTracker.Count > 0 Then uow.AddCollectionForDelete(SellerTracker)
            If FileTracker.Count > 0 Then uow.AddCollectionForDelete(FileTracker)
            If LienTracker.Count > 0 Then uow.AddCollectionForDelete(LienTracker)
            If PictureTracker.Count > 0 Then uow.AddCollectionForDelete(PictureTracker)
            If OfferTracker.Count > 0 Then uow.AddCollectionForDelete(OfferTracker)
            If ComparableTracker.Count > 0 Then uow.AddCollectionForDelete(ComparableTracker)
            If CostEstimateTracker.Count > 0 Then uow.AddCollectionForDelete(CostEstimateTracker)
            If RepairEstimateTracker.Count > 0 Then uow.AddCollectionForDelete(RepairEstimateTracker)
            ' The edited field values are copied onto the lead only after all child entities and
            ' deletions are queued. Reading them here means the ModuleType default set at the top
            ' is the value that gets saved.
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
            ' The lead is queued only when it is dirty, either from the copy above or from earlier
            ' changes. If only child rows changed and the lead is clean, the commit saves just the
            ' queued children and deletions.
            If PropertyLead.IsDirty Then
                uow.AddForSave(PropertyLead, Nothing, True, True)
            End If
            ' The callback gets the lead before the commit. If the callback throws, control jumps
            ' to the catch block, SaveUnitOfWork is not called, and nothing queued above is
            ' written.
            If SaveEntity_Click IsNot Nothing Then
                SaveEntity_Click.Invoke(PropertyLead)
            End If
            ' Clear runs only after SaveUnitOfWork returns without an exception, so a failed
            ' commit leaves the form's data in place.
            Database.SaveUnitOfWork(uow)
            Clear()
        Catch ex As Exception
            ' The message shows ex.ToString, so the user sees the full exception text and stack
            ' trace, not just the message.
            XtraMessageBox.Show(ex.ToString, "Property Was Not Saved")
        End Try
    End Sub

    ''' <summary>
    ''' When a host has set Close_Click, closing is handed to it with this form as the argument, and
    ''' the form does not close itself. Without a handler the form calls Me.Close directly. Derived
    ''' forms can override this method.
    ''' </summary>
    Protected Overridable Sub FormClose()
        If Close_Click Is Nothing Then
            Me.Close()
        Else
            Close_Click.Invoke(Me)
        End If
    End Sub

#End Region

#Region "Events"
    Private Sub itmCompCalculations_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCompCalculations.ItemClick
        ' The subject property's square footage is converted with CDec before the comparable
        ' calculations run. A value that cannot convert to Decimal raises an exception here, and
        ' this handler has no Try block.
        UiPropertyComparableList1.ShowCalculations(CDec(UiPropertyInformation1.SquareFeet))
    End Sub

    ''' <summary>
    ''' The comparable toolbar items each call one method on the comparable list control, which
    ''' works on the collection given to it in SetFields.
    ''' </summary>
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
    ''' The file commands go to the files control. Deletions it makes become part of the commit only
    ''' through the lead's File collection or the file tracker that Save reads.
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
    ''' The image commands, including the next and previous navigation, are handled entirely by the
    ''' picture control.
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
    ''' The lien commands go to the lien list control, which holds the lead's Lien collection.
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
    ''' The note commands, including print and print preview, go to the notes control, which holds
    ''' the lead's Note collection.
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
    ''' Closing from the toolbar goes through FormClose, so a host's Close_Click handler can take
    ''' over. Closing does not call Save, so queued or edited changes are not committed on this
    ''' path.
    ''' </summary>
    Private Sub itmPropertyClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyClose.ItemClick
        FormClose()
    End Sub
#End Region

End Class
