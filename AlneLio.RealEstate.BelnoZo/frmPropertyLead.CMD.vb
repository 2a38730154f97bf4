' Implements the property lead form's save, delete, new and close commands and forwards toolbar
' clicks to the embedded list, file, note and picture controls. Save queues every dirty child
' entity and every pending deletion into the shared uow unit of work. It then copies the
' property-information control's values onto PropertyLead, queues the lead, and commits all of it
' in one Database.SaveUnitOfWork call. The Close_Click, NewEntity_Click, DeleteEntity_Click and
' SaveEntity_Click delegates are optional hooks: when one is set, the matching command runs it,
' and for close and new it replaces the default behaviour.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Partial Public Class frmPropertyLead
    Inherits frmDetail

    ''' <summary>
    ''' Builds one unit of work from all pending edits and commits it at once, so saves and deletes
    ''' for the lead and its children succeed or fail together; Clear only runs after the commit
    ''' returns without an exception.
    ''' </summary>
    Sub Save()

        Try

            ' An empty module type is replaced with the Lead module name, so the Module field
            ' copied onto the entity further down is never saved blank for a new lead.
            If UiPropertyInformation1.ModuleType = "" Then
                UiPropertyInformation1.ModuleType = PropertyModuleTypes.GetModuleName(PropertyModuleTypes.Modules.Lead)
            End If

            ' Each child collection follows the same pattern: the DirtyEntities count skips
            ' collections with no edits, and the loop then queues only the dirty members.
            ' Estimates, notes and pictures use the two-argument AddForSave overload.
            If Me.PropertyLead.Propertycostestimate.DirtyEntities.Count > 0 Then
                For Each p As PropertycostestimateEntity In Me.PropertyLead.Propertycostestimate
                    If p.IsDirty Then uow.AddForSave(p, True)
                Next
            End If

            If Me.PropertyLead.Propertyrepairestimate.DirtyEntities.Count > 0 Then
                For Each p As PropertyrepairestimateEntity In Me.PropertyLead.Propertyrepairestimate
                    If p.IsDirty Then uow.AddForSave(p, True)
                Next
            End If

            If Me.PropertyLead.Note.DirtyEntities.Count > 0 Then
                For Each p As NoteEntity In Me.PropertyLead.Note
                    If p.IsDirty Then uow.AddForSave(p, True)
                Next
            End If

            If Me.PropertyLead.Propertypicture.DirtyEntities.Count > 0 Then
                For Each p As PropertypictureEntity In Me.PropertyLead.Propertypicture
                    If p.IsDirty Then uow.AddForSave(p, True)
                Next
            End If


            ' Files, liens, owners, comparables, offers and reminder links use the four-argument
            ' overload, with Nothing as the second argument and True for both flags.
            If Me.PropertyLead.File.DirtyEntities.Count > 0 Then
                For Each p As FileEntity In Me.PropertyLead.File
                    If p.IsDirty Then uow.AddForSave(p, Nothing, True, True)
                Next
            End If

            If Me.PropertyLead.Lien.DirtyEntities.Count > 0 Then
                For Each p As LienEntity In Me.PropertyLead.Lien
                    If p.IsDirty Then uow.AddForSave(p, Nothing, True, True)
                Next
            End If

            If Me.PropertyLead.Propertyowner.DirtyEntities.Count > 0 Then
                For Each p As PropertyownerEntity In Me.PropertyLead.Propertyowner
                    If p.IsDirty Then uow.AddForSave(p, Nothing, True, True)
                Next
            End If

            If Me.PropertyLead.Propertycomparable.DirtyEntities.Count > 0 Then
                For Each p As PropertycomparableEntity In Me.PropertyLead.Propertycomparable
                    If p.IsDirty Then uow.AddForSave(p, Nothing, True, True)
                Next
            End If

            If Me.PropertyLead.Purchaseoffer.DirtyEntities.Count > 0 Then
                For Each p As PurchaseofferEntity In Me.PropertyLead.Purchaseoffer
                    If p.IsDirty Then uow.AddForSave(p, Nothing, True, True)
                Next
            End If

            ' Only reminders that already exist are queued directly here; new reminders reached
            ' through the link are skipped in this loop, and the Propertyreminder link entities
            ' are queued just after.
            For Each r As ReminderEntity In Me.PropertyLead.ReminderCollectionViaPropertyreminder.DirtyEntities
                If Not r.IsNew Then Me.uow.AddForSave(r, True)
            Next
            If Me.PropertyLead.Propertyreminder.DirtyEntities.Count > 0 Then
                For Each r As PropertyreminderEntity In Me.PropertyLead.Propertyreminder
                    If r.IsDirty Then uow.AddForSave(r, Nothing, True, True)
                Next
            End If

            ' The tracker collections hold entities removed in the UI since the last save. Queuing
            ' them for delete in the same uow ties their removal to the same commit as the saves.
            ' Empty trackers are skipped, so nothing is added when nothing was removed.
            If Me.ReminderTracker.Count > 0 Then
                uow.AddCollectionForDelete(Me.ReminderTracker)
            End If
            If Me.NoteTracker.Count > 0 Then
                uow.AddCollectionForDelete(Me.NoteTracker)
            End If
            If Me.PropertyComparableTracker.Count > 0 Then
                uow.AddCollectionForDelete(Me.PropertyComparableTracker)
            End If
            If Me.PropertyOwnerTracker.Count > 0 Then
                uow.AddCollectionForDelete(Me.PropertyOwnerTracker)
            End If
            If Me.SellerTracker.Count > 0 Then
                uow.AddCollectionForDelete(Me.SellerTracker)
            End If
            If Me.FileTracker.Count > 0 Then
                uow.AddCollectionForDelete(Me.FileTracker)
            End If
            If Me.LienTracker.Count > 0 Then
                uow.AddCollectionForDelete(Me.LienTracker)
            End If
            If Me.PictureTracker.Count > 0 Then
                uow.AddCollectionForDelete(Me.PictureTracker)
            End If
            If Me.OfferTracker.Count > 0 Then
                uow.AddCollectionForDelete(Me.OfferTracker)
            End If

            If Me.ComparableTracker.Count > 0 Then
                uow.AddCollectionForDelete(Me.ComparableTracker)
            End If

            If Me.CostEstimateTracker.Count > 0 Then
                uow.AddCollectionForDelete(Me.CostEstimateTracker)
            End If

            If Me.RepairEstimateTracker.Count > 0 Then
                uow.AddCollectionForDelete(Me.RepairEstimateTracker)
            End If

            ' Control values are copied onto the entity before the IsDirty test below, so edits
            ' made only in the information control still mark the lead dirty and get it queued.
            With Me.UiPropertyInformation1
                Me.PropertyLead.Status = .PropertyStatus
                Me.PropertyLead.Style = .PropertyStyle
                Me.PropertyLead.Propertytype = .PropertyType
                Me.PropertyLead.Address = .Address
                Me.PropertyLead.City = .City
                Me.PropertyLead.State = .State
                Me.PropertyLead.Zip = .Zip
                Me.PropertyLead.County = .County
                Me.PropertyLead.Insurance = .Insurance
                Me.PropertyLead.Taxes = .Taxes
                Me.PropertyLead.Taxassessedvalue = .TaxAssessment
                Me.PropertyLead.Yearbuilt = .Year
                Me.PropertyLead.Beds = .Beds
                Me.PropertyLead.Baths = .Baths
                Me.PropertyLead.Totalrooms = .TotalRooms
                Me.PropertyLead.Squarefeet = .SquareFeet
                Me.PropertyLead.Lotsize = .LotSize
                Me.PropertyLead.Heating = .Heating
                Me.PropertyLead.Cooling = .Cooling
                Me.PropertyLead.Foundation = .Foundation
                Me.PropertyLead.Exterior = .Exterior
                Me.PropertyLead.Garage = .Garage
                Me.PropertyLead.Lockboxcode = .LockBoxCode
                ' Receives the Lead default from the check at the top of Save when the control had
                ' no module type.
                Me.PropertyLead.Module = .ModuleType
                Me.PropertyLead.AssessorNumber = .AssessorNumber
                Me.PropertyLead.Equity = .Equity
                Me.PropertyLead.Fmv = .FMV
            End With

            ' An unchanged lead is not queued, although its dirty children and deletions above are
            ' still committed.
            If Me.PropertyLead.IsDirty Then
                uow.AddForSave(Me.PropertyLead, Nothing, True, True)
            End If

            ' The hook receives the lead before the commit, so it can inspect or adjust it. If the
            ' hook throws, the catch block runs and nothing is written.
            If Me.SaveEntity_Click IsNot Nothing Then
                Me.SaveEntity_Click(Me.PropertyLead)
            End If

            ' Clear is reached only when the commit succeeds. On any exception the form keeps its
            ' edits and trackers, so the user can correct the problem and save again.
            Database.SaveUnitOfWork(uow)
            Me.Clear()
        Catch ex As Exception
            ' The full exception text, stack included, is shown to the user rather than only the
            ' message.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString(), "Property Was Not Saved")
        End Try

    End Sub

    ''' <summary>
    ''' The lead's square footage is converted to Decimal and passed in as the base for the
    ''' comparable calculations. CDec throws if the value cannot be converted.
    ''' </summary>
    Private Sub itmCompCalculations_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCompCalculations.ItemClick
        Me.UiPropertyComparableList1.ShowCalculations(CDec(UiPropertyInformation1.SquareFeet))
    End Sub

    ''' <summary>
    ''' Like the other item handlers below, this forwards the toolbar command straight to the
    ''' embedded control that owns the list.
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

    ''' <summary>
    ''' File commands act on whatever file the UiFiles1 control has selected.
    ''' </summary>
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

    ''' <summary>
    ''' Next and previous move through the pictures held by the picture control.
    ''' </summary>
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

    ''' <summary>
    ''' Note actions, including print and print preview, are handled entirely by the UiNotes1
    ''' control.
    ''' </summary>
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

    ''' <summary>
    ''' When a host has set Close_Click, closing is left to that host, which receives this form;
    ''' otherwise the form closes itself. Overridable, so derived forms can change how they close.
    ''' </summary>
    Protected Overridable Sub FormClose()
        If Me.Close_Click Is Nothing Then
            Me.Close()
        Else
            Me.Close_Click(Me)
        End If
    End Sub

    ''' <summary>
    ''' Deletion runs only after the user answers Yes. The hook runs before the database delete, so
    ''' an exception in either step skips FormClose and shows the error while the form stays open.
    ''' </summary>
    Private Sub itmPropertyDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyDelete.ItemClick
        If DevExpress.XtraEditors.XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Property?", "Delete Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

            Try
                If Me.DeleteEntity_Click IsNot Nothing Then
                    Me.DeleteEntity_Click(Me.PropertyLead)
                End If
                Database.DeleteEntity(Me.PropertyLead)
                FormClose()
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Deletion Error.")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' With no hook set, a fresh form is opened on a new, empty lead entity. It is wrapped in a
    ''' frmContainer titled "Property", and the form's CloseClick is pointed at the container's
    ''' CloseForm. With a hook set, the hook decides how the new lead is opened.
    ''' </summary>
    Private Sub itmPropertyNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyNew.ItemClick
        If Me.NewEntity_Click Is Nothing Then
            Dim frm As New frmPropertyLead(New PropertyleadEntity())
            Dim frmc As New frmContainer(frm)
            frm.CloseClick = AddressOf frmc.CloseForm
            frmc.Text = "Property"
            frm.Show()
        Else
            Me.NewEntity_Click(Me)
        End If
    End Sub

    ''' <summary>
    ''' SetFields runs first and Clear after it; this order matches the Clear that Save runs after a
    ''' successful commit.
    ''' </summary>
    Private Sub itmPropertyRefresh_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyRefresh.ItemClick
        Me.SetFields()
        Me.Clear()
    End Sub

    Private Sub itmPropertySave_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertySave.ItemClick
        Me.Save()
    End Sub

    ''' <summary>
    ''' Lien forms opened from the list share this form's MDI parent, get the title "Lien", and have
    ''' SetPropertyInvisible called on them. The DirectCast throws if any other form type is passed
    ''' in.
    ''' </summary>
    Private Sub UiLienList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiLienList1.ShowForm
        With DirectCast(frm, frmLien)
            .MdiParent = Me.MdiParent
            .Text = "Lien"
            .SetPropertyInvisible()
        End With
    End Sub

    ''' <summary>
    ''' Note forms join the same MDI parent as this form and get a fixed title.
    ''' </summary>
    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Property Note"
    End Sub

    ''' <summary>
    ''' A comparable is linked at most once: if any existing link's Comparableid equals the
    ''' comparable's Comparablepropertyid, the handler returns. For example, when comparable 42 is
    ''' already linked, a second add of 42 does nothing. Otherwise one new link entity is added to
    ''' both the lead's and the comparable's collections, so it references both sides.
    ''' </summary>
    Private Sub UiPropertyComparableList1_AddComparable_Click(ByVal Comparable As AlneLio.RealEstate.Data.EntityClasses.ComparablepropertyEntity) Handles UiPropertyComparableList1.AddComparable_Click
        For Each c As PropertycomparableEntity In Me.PropertyLead.Propertycomparable
            If c.Comparableid = Comparable.Comparablepropertyid Then Exit Sub
        Next

        Dim newC As New PropertycomparableEntity
        Me.PropertyLead.Propertycomparable.Add(newC)
        Comparable.Propertycomparable.Add(newC)
    End Sub

    ''' <summary>
    ''' Only the first link whose Comparableid matches is removed. The loop exits right after
    ''' Remove, because changing the collection while For Each keeps enumerating it would throw. If
    ''' no link matches, nothing changes.
    ''' </summary>
    Private Sub UiPropertyComparableList1_RemoveComparable_Click(ByVal Comparable As AlneLio.RealEstate.Data.EntityClasses.ComparablepropertyEntity) Handles UiPropertyComparableList1.RemoveComparable_Click
        For Each c As PropertycomparableEntity In Me.PropertyLead.Propertycomparable
            If c.Comparableid = Comparable.Comparablepropertyid Then
                Me.PropertyLead.Propertycomparable.Remove(c)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Offer commands act on the purchase offer list control, following the same delete, new and
    ''' open pattern as the lien list.
    ''' </summary>
    Private Sub itmOfferDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOfferDelete.ItemClick
        Me.UiPurchaseOfferList1.DeleteEntities()
    End Sub

    Private Sub itmOfferNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOfferNew.ItemClick
        Me.UiPurchaseOfferList1.NewEntity()
    End Sub

    Private Sub itmOfferOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOfferOpen.ItemClick
        Me.UiPurchaseOfferList1.OpenEntity()
    End Sub

    ''' <summary>
    ''' Seller commands work on the property owner list control; adding and deleting owners happen
    ''' there.
    ''' </summary>
    Private Sub itmSellerAdd_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSellerAdd.ItemClick
        Me.UiPropertyOwnerList1.AddOwner()
    End Sub

    Private Sub itmSellerDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSellerDelete.ItemClick
        Me.UiPropertyOwnerList1.DeleteEntities()
    End Sub

End Class
