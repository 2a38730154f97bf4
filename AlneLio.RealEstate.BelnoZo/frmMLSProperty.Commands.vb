' Implements the commands of the MLS property detail form. SetFields pushes a property lead entity
' and its related collections into the child controls, and Save pulls the edited values back and
' persists everything through one unit of work. Save works in a fixed order: it queues dirty child
' entities, then the deletions held in the tracker collections, then copies the panel fields back
' onto the lead so its IsDirty flag reflects the edits, then commits and clears tracking. Toolbar
' handlers forward to the matching child control. Close, new and delete go through optional
' delegates so a host can take over, and otherwise act on this form directly.
#Region " Option Statements "

Option Explicit On
Option Strict On

#End Region

#Region " Imports Statements "

Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.DatabaseSpecific
Imports AlneLio.RealEstate.Data.TypedListClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPivotGrid.Data
Imports System.IO

#End Region

#Region "Class frmMLSProperty : Inherits frmDetail"

Partial Public Class frmMLSProperty
Inherits BelnoZo.frmDetail

#Region "  Methods "

    ''' <summary>
    ''' Loads the lead into every panel: the property fields are copied one by one, and the related
    ''' collections are handed to their controls. Refresh reruns this same path, so anything added
    ''' here also runs on refresh.
    ''' </summary>
    Protected Overrides Sub SetFields()

        ' Only existing leads go through PropertyLeadBuilder.GetMLSData; a new lead is shown
        ' exactly as constructed.
        If Not Me.PropertyLead.IsNew Then
            PropertyLeadBuilder.GetMLSData(Me.PropertyLead)
        End If

        'Property Panel
        With Me.UiPropertyInformation1
            .PropertyStatus = Me.PropertyLead.Status
            .PropertyStyle = Me.PropertyLead.Style
            .PropertyType = Me.PropertyLead.Propertytype
            .Address = Me.PropertyLead.Address
            .City = Me.PropertyLead.City
            .State = Me.PropertyLead.State
            .Zip = Me.PropertyLead.Zip
            .County = Me.PropertyLead.County
            .Area = Me.PropertyLead.Areaname
            ' Numeric entity values are shown as text through CStr, so Save has to parse them
            ' back; a Taxes value of 1250.5 appears as "1250.5".
            .Insurance = CStr(Me.PropertyLead.Insurance)
            .Taxes = CStr(Me.PropertyLead.Taxes)
            .TaxAssessment = CStr(Me.PropertyLead.Taxassessedvalue)
            .Year = Me.PropertyLead.Yearbuilt
            .Beds = CStr(Me.PropertyLead.Beds)
            .Baths = CStr(Me.PropertyLead.Baths)
            .TotalRooms = CStr(Me.PropertyLead.Totalrooms)
            .WindowQuantity = Me.PropertyLead.Windowqty
            .InteriorDoors = Me.PropertyLead.Doorqty
            .GarageDoorQuantity = Me.PropertyLead.Garagedoorqty
            .SquareFeet = CStr(Me.PropertyLead.Squarefeet)
            .LotSize = Me.PropertyLead.Lotsize
            .Heating = Me.PropertyLead.Heating
            .Cooling = Me.PropertyLead.Cooling
            .Foundation = Me.PropertyLead.Foundation
            .Exterior = Me.PropertyLead.Exterior
            .Garage = Me.PropertyLead.Garage
            .LockBoxCode = Me.PropertyLead.Lockboxcode
            .ModuleType = Me.PropertyLead.Module
            .AssessorNumber = Me.PropertyLead.AssessorNumber
            .Equity = Me.PropertyLead.Equity
            .FMV = Me.PropertyLead.Fmv
        End With

        'Notes
        Me.UiNotes1.Notes = Me.PropertyLead.Note

        ' Save later checks dirtiness on these same lead collections, not on the controls.
        Me.UiFiles1.DocumentList = Me.PropertyLead.File

        'Lien

        Me.UiLienList1.Entities = Me.PropertyLead.Lien

        Me.UiPropertyPicture1.Pictures = Me.PropertyLead.Propertypicture

        Me.UiPurchaseOfferList1.Entities = Me.PropertyLead.Purchaseoffer

        ' Comparables are shown through the many-to-many view, but Save persists the linking
        ' Propertycomparable entities instead.
        Me.UiPropertyComparableList1.PropertyComps = Me.PropertyLead.ComparablepropertyCollectionViaPropertycomparable

        Me.UiSchedule1.ReminderList = Me.PropertyLead.ReminderCollectionViaPropertyreminder

        'Repair Est.
        Me.UiRepairEstimate.Estimates = Me.PropertyLead.Propertyrepairestimate
        ' The estimate controls also receive the lead itself, not only its estimate list.
        Me.UiRepairEstimate.PropertyLead = Me.PropertyLead

        'cost Est.
        Me.UiCostEstimates.Estimates = Me.PropertyLead.Propertycostestimate
        Me.UiCostEstimates.PropertyLead = Me.PropertyLead

    End Sub

    ''' <summary>
    ''' Persists the whole form in one unit of work. Order matters: dirty children and tracked
    ''' deletions are queued first. Next, the panel values are written onto the lead and the lead is
    ''' queued if it changed. The SaveEntity_Click listener is then given the lead. Only after that
    ''' is the unit of work committed and tracking cleared.
    ''' </summary>
    Sub Save()
        Try
            'Can't Save Without a Module.

            'ModuleType is bound to PropertyType so if the type isn't selected and the Binding didn't occur Then The ModuleType will be ""
            If Me.UiPropertyInformation1.ModuleType = "" Then
                ' This ensures Module is never saved empty. With the example above, a lead whose
                ' property type was never picked is saved under the MLS Property module name.
                Me.UiPropertyInformation1.ModuleType = PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.MLSProperty)
            End If

            ' Each block runs only when the collection reports a dirty member, then walks the
            ' whole collection and queues just the dirty entities; an unchanged collection adds
            ' nothing to the unit of work.
            If Me.PropertyLead.Propertycostestimate.DirtyEntities.Count > 0 Then
                Dim E As PropertycostestimateEntity
                For Each E In Me.PropertyLead.Propertycostestimate
                    If E.IsDirty Then
                        ' The two-argument AddForSave asks the unit of work to refetch the entity
                        ' after it is saved.
                        Me.uow.AddForSave(E, True)
                    End If
                Next
                E = Nothing
            End If


            If Me.PropertyLead.Propertyrepairestimate.DirtyEntities.Count > 0 Then
                Dim E As PropertyrepairestimateEntity
                For Each E In Me.PropertyLead.Propertyrepairestimate
                    If E.IsDirty Then
                        Me.uow.AddForSave(E, True)
                    End If
                Next
                E = Nothing
            End If


            If Me.PropertyLead.Note.DirtyEntities.Count > 0 Then
                Dim E As NoteEntity
                For Each E In Me.PropertyLead.Note
                    If E.IsDirty Then
                        Me.uow.AddForSave(E, True)
                    End If
                Next
                E = Nothing
            End If

            'pict
            If Me.PropertyLead.Propertypicture.DirtyEntities.Count > 0 Then
                Dim E As PropertypictureEntity
                For Each E In Me.PropertyLead.Propertypicture
                    If E.IsDirty Then
                        Me.uow.AddForSave(E, True)
                    End If
                Next
                E = Nothing
            End If


            If Me.PropertyLead.File.DirtyEntities.Count > 0 Then
                Dim E As FileEntity
                For Each E In Me.PropertyLead.File
                    If E.IsDirty Then
                        ' The four-argument overload passes no restriction and asks for both a
                        ' refetch and a recursive save, so entities related to each file can be
                        ' saved along with it.
                        Me.uow.AddForSave(E, Nothing, True, True)
                    End If
                Next
                E = Nothing
            End If


            'lien
            If Me.PropertyLead.Lien.DirtyEntities.Count > 0 Then
                Dim E As LienEntity
                For Each E In Me.PropertyLead.Lien
                    If E.IsDirty Then
                        Me.uow.AddForSave(E, Nothing, True, True)
                    End If
                Next
                E = Nothing
            End If


            If Me.PropertyLead.Propertycomparable.DirtyEntities.Count > 0 Then
                Dim E As PropertycomparableEntity
                For Each E In Me.PropertyLead.Propertycomparable
                    If E.IsDirty Then
                        Me.uow.AddForSave(E, Nothing, True, True)
                    End If
                Next
                E = Nothing
            End If


            If Me.PropertyLead.Purchaseoffer.DirtyEntities.Count > 0 Then
                Dim E As PurchaseofferEntity
                For Each E In Me.PropertyLead.Purchaseoffer
                    If E.IsDirty Then
                        Me.uow.AddForSave(E, Nothing, True, True)
                    End If
                Next
                E = Nothing
            End If
            

            'reminder 
            For Each r As ReminderEntity In Me.PropertyLead.ReminderCollectionViaPropertyreminder.DirtyEntities
                ' Only reminders that already exist are queued directly; a new reminder is left to
                ' the recursive save of its Propertyreminder link entity queued below.
                If Not r.IsNew Then Me.uow.AddForSave(r, True)
            Next
            If Me.PropertyLead.Propertyreminder.DirtyEntities.Count > 0 Then
                Dim E As PropertyreminderEntity
                For Each E In Me.PropertyLead.Propertyreminder
                    If E.IsDirty Then
                        Me.uow.AddForSave(E, Nothing, True, True)
                    End If
                Next
                E = Nothing
            End If

            'removes
            If Me.ReminderTracker.Count > 0 Then
                ' The tracker collections hold entities to remove. Each non-empty one is queued
                ' for delete in the same unit of work as the saves, so nothing is deleted before
                ' the commit; empty trackers are skipped.
                Me.uow.AddCollectionForDelete(Me.ReminderTracker)
            End If

            If Me.NoteTracker.Count > 0 Then
                Me.uow.AddCollectionForDelete(Me.NoteTracker)
            End If

            If Me.PropertyComparableTracker.Count > 0 Then
                Me.uow.AddCollectionForDelete(Me.PropertyComparableTracker)
            End If

            If Me.FileTracker.Count > 0 Then
                Me.uow.AddCollectionForDelete(Me.FileTracker)
            End If

            If Me.LienTracker.Count > 0 Then
                Me.uow.AddCollectionForDelete(Me.LienTracker)
            End If

            If Me.PictureTracker.Count > 0 Then
                Me.uow.AddCollectionForDelete(Me.PictureTracker)
            End If

            If Me.OfferTracker.Count > 0 Then
                Me.uow.AddCollectionForDelete(Me.OfferTracker)
            End If

            If Me.ComparableTracker.Count > 0 Then
                Me.uow.AddCollectionForDelete(Me.ComparableTracker)
            End If

            If Me.CostEstimateTracker.Count > 0 Then
                Me.uow.AddCollectionForDelete(Me.CostEstimateTracker)
            End If

            If Me.RepairEstimateTracker.Count > 0 Then
                Me.uow.AddCollectionForDelete(Me.RepairEstimateTracker)
            End If

            'Property Detail Panel
            With Me.UiPropertyInformation1
                ' The panel values go back onto the lead only now, after the children are queued,
                ' because the IsDirty test below must see these edits.
                Me.PropertyLead.Status = .PropertyStatus
                Me.PropertyLead.Style = .PropertyStyle
                Me.PropertyLead.Propertytype = .PropertyType
                Me.PropertyLead.Address = .Address
                Me.PropertyLead.City = .City
                Me.PropertyLead.State = .State
                Me.PropertyLead.Zip = .Zip
                Me.PropertyLead.County = .County
                ' CType from text to Decimal fails on text that is not a number. "3" becomes 3,
                ' but an empty Beds box throws, jumping to the Catch before anything is committed.
                Me.PropertyLead.Insurance = CType(.Insurance, Decimal)
                Me.PropertyLead.Taxes = CType(.Taxes, Decimal)
                Me.PropertyLead.Taxassessedvalue = CType(.TaxAssessment, Decimal)
                Me.PropertyLead.Yearbuilt = .Year
                Me.PropertyLead.Beds = CType(.Beds, Decimal)
                Me.PropertyLead.Baths = CType(.Baths, Decimal)
                Me.PropertyLead.Totalrooms = CType(.TotalRooms, Decimal)
                Me.PropertyLead.Squarefeet = CType(.SquareFeet, Decimal)
                Me.PropertyLead.Lotsize = .LotSize
                Me.PropertyLead.Heating = .Heating
                Me.PropertyLead.Cooling = .Cooling
                Me.PropertyLead.Foundation = .Foundation
                Me.PropertyLead.Exterior = .Exterior
                Me.PropertyLead.Garage = .Garage
                Me.PropertyLead.Lockboxcode = .LockBoxCode
                Me.PropertyLead.Module = .ModuleType
                Me.PropertyLead.AssessorNumber = .AssessorNumber
                Me.PropertyLead.Equity = .Equity
                Me.PropertyLead.Fmv = .FMV
            End With


            'Property
            If Me.PropertyLead.IsDirty Then
                ' Queued only when a field really changed; the recursive flag lets entities
                ' reachable from the lead be saved with it.
                Me.uow.AddForSave(Me.PropertyLead, Nothing, True, True)
            End If

            'pass the entity back to the Persistent list
            If SaveEntity_Click IsNot Nothing Then SaveEntity_Click(Me.PropertyLead)

            'save the unit of work
            Database.SaveUnitOfWork(Me.uow)

            'Clear change tracking
            Me.Clear()
        Catch ex As Exception
            ' Any exception from queueing, conversion or the commit lands here and is shown in
            ' full. Clear is skipped, so change tracking stays as it was, but the SaveEntity_Click
            ' listener may already have been given the lead.
            XtraMessageBox.Show(ex.ToString, _
                     "Property Was Not Saved")

        End Try

    End Sub

    ''' <summary>
    ''' Closes through the Close_Click delegate when a host has set one; otherwise the form closes
    ''' itself.
    ''' </summary>
    Protected Overridable Sub FormClose()
        If Close_Click Is Nothing Then
            Me.Close()
        Else
            Close_Click(Me)
        End If
    End Sub


#End Region

#Region " Events "

#Region " - ItemClick - "

    Private Sub itmCompCalculations_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCompCalculations.ItemClick
        ' The comparable calculations take the subject's square footage from the panel text
        ' through CDec, so a blank or non-numeric value throws here, outside any Try.
        Me.UiPropertyComparableList1.ShowCalculations(CDec(UiPropertyInformation1.SquareFeet))
    End Sub

    ''' <summary>
    ''' These toolbar handlers only forward to the child control that owns the list; the behaviour
    ''' lives in those controls.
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

    Private Sub itmPropertyClose_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyClose.ItemClick
        Me.FormClose()
    End Sub

    Private Sub itmPropertyDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyDelete.ItemClick
        ' Nothing is deleted unless the user answers Yes.
        Dim result As DialogResult = XtraMessageBox.Show(Me, _
            "Are you sure you want to delete the Current Property?", _
            "Delete Confirm", _
            MessageBoxButtons.YesNo)
        If result = DialogResult.Yes Then
            Try
                ' The DeleteEntity_Click listener is told before the database delete. If
                ' DeleteEntity then throws, the listener has already seen the lead, while the form
                ' stays open and shows the error.
                If DeleteEntity_Click IsNot Nothing Then DeleteEntity_Click(Me.PropertyLead)
                Database.DeleteEntity(Me.PropertyLead)
                Me.FormClose()
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, _
                                    "Deletion Error.")
            End Try
        End If
    End Sub

    Private Sub itmPropertyNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyNew.ItemClick
        ' A host that supplies NewEntity_Click opens the new property itself; otherwise a fresh
        ' form is built here.
        If Me.NewEntity_Click IsNot Nothing Then
            NewEntity_Click(Me)
        Else


            ' The new form gets a new, empty PropertyleadEntity, so its SetFields skips the
            ' builder call.
            Dim frm As New AlneLio.RealEstate.BelnoZo.frmMLSProperty(New PropertyleadEntity())

            Dim cont As New frmContainer(frm)
            ' Wiring CloseClick to the container's CloseForm lets the new form close by way of its
            ' container.
            frm.CloseClick = New frmDetail.CloseForm(AddressOf cont.CloseForm)

            cont.Text = "Property"

            frm.Show()

            ' Only drops the local reference; the shown form keeps running.
            frm = Nothing

        End If
    End Sub

    Private Sub itmPropertyRefresh_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyRefresh.ItemClick
        ' Reloads the panels from the lead, which replaces any panel text not yet written onto it
        ' by Save. For an existing lead, this calls the builder again before change tracking is
        ' cleared.
        Me.SetFields()
        Me.Clear()
    End Sub

    Private Sub itmPropertySave_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertySave.ItemClick
        Me.Save()
    End Sub

#End Region

    Private Sub UiLienList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiLienList1.ShowForm
        ' Forms opened by the lien list join this form's MDI parent, so they appear in the same
        ' host window.
        frm.MdiParent = Me.MdiParent
        frm.Text = "Lien"
    End Sub

    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        ' Note forms get the same MDI parent and a note title.
        frm.MdiParent = Me.MdiParent
        frm.Text = "Property Note"
    End Sub

#End Region

End Class
#End Region
