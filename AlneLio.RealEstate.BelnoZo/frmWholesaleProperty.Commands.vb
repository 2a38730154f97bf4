' Commands for a wholesale property detail form. Save queues dirty child entities of PropertyLead
' and the tracked deletions into the shared unit of work uow. It then copies the information
' panel's fields onto PropertyLead and commits everything with Database.SaveUnitOfWork. The menu
' handlers forward to the child list, file, picture and note controls. Close, delete and new go
' through the optional Close_Click, DeleteEntity_Click and NewEntity_Click delegates when they are
' set, and otherwise act on the form itself. The control handlers keep the lead's comparable links
' in step with the comparables list and work out FMV and equity.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Partial Public Class frmWholesaleProperty
   Inherits frmDetail

#Region " Form Methods "

   ''' <summary>
   ''' The order of steps matters. Children and deletions are queued first, then the panel is copied
   ''' onto the lead, and only then is the lead's IsDirty tested. Clear runs only when
   ''' SaveUnitOfWork returns without throwing; any exception skips it and shows the message below
   ''' instead.
   ''' </summary>
   Public Sub Save()
      Try
         ' An empty module type gets the wholesale module name here, before the With block below copies
         ' ModuleType into PropertyLead.Module, so a property is never saved with an empty module.
         If UiPropertyInformation1.ModuleType = "" Then
            UiPropertyInformation1.ModuleType = Data.Builder.PropertyModuleTypes.GetModuleName(Data.Builder.PropertyModuleTypes.Modules.WholesaleInventory)
         End If

         'Propertycostestimate
         If PropertyLead.Propertycostestimate.DirtyEntities.Count > 0 Then
            ' The DirtyEntities count only decides whether to loop at all. Each loop then walks
            ' the whole collection and queues the items whose IsDirty is set. Cost estimates,
            ' repair estimates, notes and pictures use the two-argument AddForSave. The later
            ' collections use the four-argument form with Nothing as its second argument.
            For Each Compar As PropertycostestimateEntity In PropertyLead.Propertycostestimate
               If Compar.IsDirty Then
                  uow.AddForSave(Compar, True)
               End If
            Next
         End If
         'Repair estimate
         If PropertyLead.Propertyrepairestimate.DirtyEntities.Count > 0 Then
            For Each costestimat As PropertyrepairestimateEntity In PropertyLead.Propertyrepairestimate
               If costestimat.IsDirty Then
                  uow.AddForSave(costestimat, True)
               End If
            Next
         End If

         'Note
         If PropertyLead.Note.DirtyEntities.Count > 0 Then
            For Each Item As NoteEntity In PropertyLead.Note
               If Item.IsDirty Then
                  uow.AddForSave(Item, True)
               End If
            Next
         End If
         'PropertyPicture
         If PropertyLead.Propertypicture.DirtyEntities.Count > 0 Then
            For Each Item As PropertypictureEntity In PropertyLead.Propertypicture
               If Item.IsDirty Then
                  uow.AddForSave(Item, True)
               End If
            Next
         End If
         'File
         If PropertyLead.File.DirtyEntities.Count > 0 Then
            For Each item As FileEntity In PropertyLead.File
               If item.IsDirty Then
                  ' Files, liens, owners, comparable links, offers and reminder links all go
                  ' through this four-argument AddForSave call.
                  uow.AddForSave(item, Nothing, True, True)
               End If
            Next
         End If
         'Lien
         If PropertyLead.Lien.DirtyEntities.Count > 0 Then
            For Each item As LienEntity In PropertyLead.Lien
               If item.IsDirty Then
                  uow.AddForSave(item, Nothing, True, True)
               End If
            Next
         End If
         'PropertyOwner
         If PropertyLead.Propertyowner.DirtyEntities.Count > 0 Then
            For Each item As PropertyownerEntity In PropertyLead.Propertyowner
               If item.IsDirty Then
                  uow.AddForSave(item, Nothing, True, True)
               End If
            Next
         End If
         'PropertyComparable
         If PropertyLead.Propertycomparable.DirtyEntities.Count > 0 Then
            For Each item As PropertycomparableEntity In PropertyLead.Propertycomparable
               If item.IsDirty Then
                  uow.AddForSave(item, Nothing, True, True)
               End If
            Next
         End If
         'Purchase Offer
         If PropertyLead.Purchaseoffer.DirtyEntities.Count > 0 Then
            For Each item As PurchaseofferEntity In PropertyLead.Purchaseoffer
               If item.IsDirty Then
                  uow.AddForSave(item, Nothing, True, True)
               End If
            Next
         End If
         'PropertyReminder
         For Each r As ReminderEntity In PropertyLead.ReminderCollectionViaPropertyreminder.DirtyEntities
            ' This loop walks DirtyEntities directly, so it needs no IsDirty test. Of those
            ' reminders, only the ones that are not new are queued from this collection.
            If Not r.IsNew Then uow.AddForSave(r, True)
         Next
         If PropertyLead.Propertyreminder.DirtyEntities.Count > 0 Then
            For Each item As PropertyreminderEntity In PropertyLead.Propertyreminder
               If item.IsDirty Then
                  ' These are the reminder link entities, as distinct from the reminders queued
                  ' just above.
                  uow.AddForSave(item, Nothing, True, True)
               End If
            Next
         End If

         ' delete tracking reminder
         If ReminderTracker.Count > 0 Then
            ' Each tracker collection is handed to AddCollectionForDelete only when it holds at
            ' least one entity. The deletions go into the same unit of work as the saves queued
            ' above, so one commit covers both.
            uow.AddCollectionForDelete(ReminderTracker)
         End If

         ' delete tracking notes
         If NoteTracker.Count > 0 Then
            uow.AddCollectionForDelete(NoteTracker)
         End If

         ' delete tracking comparable
         If PropertyComparableTracker.Count > 0 Then
            uow.AddCollectionForDelete(PropertyComparableTracker)
         End If

         ' delete tracking file
         If FileTracker.Count > 0 Then
            uow.AddCollectionForDelete(FileTracker)
         End If

         ' delete tracking lien
         If LienTracker.Count > 0 Then
            uow.AddCollectionForDelete(LienTracker)
         End If

         ' delete tracking Picture
         If PictureTracker.Count > 0 Then
            uow.AddCollectionForDelete(PictureTracker)
         End If

         ' delete tracking Offer
         If OfferTracker.Count > 0 Then
            uow.AddCollectionForDelete(OfferTracker)
         End If

         ' delete tracking Comparable
         If ComparableTracker.Count > 0 Then
            uow.AddCollectionForDelete(ComparableTracker)
         End If

         ' delete tracking Cost Estimate
         If CostEstimateTracker.Count > 0 Then
            uow.AddCollectionForDelete(CostEstimateTracker)
         End If

         ' delete tracking Repair Estimate
         If RepairEstimateTracker.Count > 0 Then
            uow.AddCollectionForDelete(RepairEstimateTracker)
         End If

         ' Every panel value is assigned onto PropertyLead before the IsDirty check below, so the
         ' check sees these assignments.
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
            ' This receives the module type, which the defaulting step above has already filled in
            ' when it was empty.
            PropertyLead.Module = .ModuleType
            PropertyLead.AssessorNumber = .AssessorNumber
            PropertyLead.Equity = .Equity
            PropertyLead.Fmv = .FMV
         End With

         ' The lead itself is queued only when dirty. Dirty children and deletions are still
         ' committed when the lead has not changed.
         If PropertyLead.IsDirty Then uow.AddForSave(PropertyLead, Nothing, True, True)
         ' The delegate gets the updated lead before the commit. If it throws, the Catch below is
         ' reached and nothing is committed by SaveUnitOfWork.
         If SaveEntity_Click IsNot Nothing Then SaveEntity_Click.Invoke(PropertyLead)
         ' A single call commits everything queued above, including saves and deletions.
         Database.SaveUnitOfWork(uow)
         Clear()
      Catch ex As Exception
         ' The full exception text, including the stack trace, is shown to the user.
         XtraMessageBox.Show(ex.ToString, "Property Was Not Saved")
      End Try
   End Sub

#End Region

End Class


#Region "Navigation Event Handlers"

Partial Public Class frmWholesaleProperty


#Region "Property Menu Methods"

   Private Sub itmCompCalculations_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCompCalculations.ItemClick
      ' The menu handlers below only forward to the matching child control. This one passes the
      ' panel's square footage through CDec so the comparables list can base its calculations on
      ' it.
      UiPropertyComparableList1.ShowCalculations(CDec(UiPropertyInformation1.SquareFeet))
   End Sub
   Private Sub itmCompAdd_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCompAdd.ItemClick
      UiPropertyComparableList1.AddComparables()
   End Sub
   Private Sub itmCompImport_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCompImport.ItemClick
      UiPropertyComparableList1.ImportComparables()
   End Sub
   Private Sub itmCompRemove_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCompRemove.ItemClick
      UiPropertyComparableList1.RemoveComparable()
   End Sub

   Private Sub itmFileDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileDelete.ItemClick
      UiFiles1.DeleteSelected()
   End Sub
   Private Sub itmFileNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileNew.ItemClick
      UiFiles1.NewFile()
   End Sub
   Private Sub itmFileOpenContent_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileOpenContent.ItemClick
      UiFiles1.OpenFile()
   End Sub
   Private Sub itmFileSaveAs_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileSaveAs.ItemClick
      UiFiles1.SaveAs()
   End Sub

   Private Sub itmImageDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImageDelete.ItemClick
      UiPropertyPicture1.DeleteImage()
   End Sub
   Private Sub itmImageLoad_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImageLoad.ItemClick
      UiPropertyPicture1.LoadImage()
   End Sub
   Private Sub itmImageNext_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImageNext.ItemClick
      UiPropertyPicture1.NextPict()
   End Sub
   Private Sub itmImagePrev_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmImagePrev.ItemClick
      UiPropertyPicture1.PrevPict()
   End Sub

   Private Sub itmLienDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLienDelete.ItemClick
      UiLienList1.DeleteEntities()
   End Sub
   Private Sub itmLienNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLienNew.ItemClick
      UiLienList1.NewEntity()
   End Sub
   Private Sub itmLienOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLienOpen.ItemClick
      UiLienList1.OpenEntity()
   End Sub

   Private Sub itmNoteDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteDelete.ItemClick
      UiNotes1.Delete()
   End Sub
   Private Sub itmNoteNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteNew.ItemClick
      UiNotes1.NewNote()
   End Sub
   Private Sub itmNoteOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteOpen.ItemClick
      UiNotes1.OpenNote()
   End Sub
   Private Sub itmNotePrint_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNotePrint.ItemClick
      UiNotes1.PrintNote()
   End Sub
   Private Sub itmNotePrintPreview_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNotePrintPreview.ItemClick
      UiNotes1.PrintPreviewNote()
   End Sub

   Private Sub itmPropertyClose_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyClose.ItemClick
      FormClose()
   End Sub

   'Handled differently if in container
   Protected Overridable Sub FormClose()
      ' With no Close_Click delegate set, the form closes itself. Otherwise the delegate receives
      ' this form and decides how to close it. Both the Close menu item and a successful delete
      ' end here.
      If Close_Click Is Nothing Then Me.Close() Else Close_Click.Invoke(Me)
   End Sub

   Private Sub itmPropertyDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyDelete.ItemClick
      ' Nothing happens unless the user answers Yes. DeleteEntity_Click runs before
      ' Database.DeleteEntity, so a delegate that throws stops the deletion. FormClose runs only
      ' after the delete succeeds; on any error the form stays open and shows the exception.
      If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Property?", "Delete Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
         Try
            If DeleteEntity_Click IsNot Nothing Then DeleteEntity_Click.Invoke(PropertyLead)
            Database.DeleteEntity(PropertyLead)
            FormClose()
         Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Deletion Error.")
         End Try
      End If
   End Sub
   Private Sub itmPropertyNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyNew.ItemClick
      If NewEntity_Click Is Nothing Then
         Dim container As frmContainer
         ' With no NewEntity handler, this opens a frmWholesaleProperty for a new PropertyleadEntity
         ' inside a frmContainer.
         Dim frm As New frmWholesaleProperty(New PropertyleadEntity)
         ' The new form is wrapped in a frmContainer, and the container's CloseForm is passed to
         ' the new form as a CloseForm delegate. Setting frm to Nothing afterwards only drops the
         ' local reference.
         container = New frmContainer(frm)
         frm.CloseClick = New frmDetail.CloseForm(AddressOf container.CloseForm)
         container.Text = "Property"
         frm.Show()
         frm = Nothing
      Else
         ' When a NewEntity_Click delegate is set, the owner gets this form and decides how a new
         ' property is created.
         NewEntity_Click.Invoke(Me)
      End If
   End Sub
   Private Sub itmPropertyRefresh_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyRefresh.ItemClick
      ' Refresh calls SetFields and then Clear. Nothing is queued or saved, so this path never
      ' reaches the unit of work.
      SetFields()
      Clear()
   End Sub
   Private Sub itmPropertySave_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertySave.ItemClick
      Save()
   End Sub
#End Region

#Region "controls"

   Private Sub UiLienList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiLienList1.ShowForm
      ' The child form is given the same MDI parent as this form and a fixed caption.
      frm.MdiParent = Me.MdiParent
      frm.Text = "Lien"
   End Sub
   Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
      ' Note forms get the same MDI parent treatment as lien forms, with their own caption.
      frm.MdiParent = Me.MdiParent
      frm.Text = "Property Note"
   End Sub
   Private Sub UiPropertyComparableList1_AddComparable_Click(ByVal Comparable As AlneLio.RealEstate.Data.EntityClasses.ComparablepropertyEntity) Handles UiPropertyComparableList1.AddComparable_Click
      ' this gets called from UiPropertyComparableList
      Dim pc As PropertycomparableEntity
      ' This is the duplicate guard. If any link already has a Comparableid equal to the
      ' comparable's Comparablepropertyid, for example 42 and 42, the method returns without
      ' adding a second link.
      For Each pc In PropertyLead.Propertycomparable
         If pc.Comparableid = Comparable.Comparablepropertyid Then Return
      Next
      pc = New PropertycomparableEntity
      ' The new link is added to both the lead's collection and the comparable's collection, which
      ' ties it to both entities. It is then picked up as dirty by Save.
      PropertyLead.Propertycomparable.Add(pc)
      Comparable.Propertycomparable.Add(pc)
      pc = Nothing
   End Sub
   Private Sub UiPropertyComparableList1_RemoveComparable_Click(ByVal Comparable As AlneLio.RealEstate.Data.EntityClasses.ComparablepropertyEntity) Handles UiPropertyComparableList1.RemoveComparable_Click

      ' this gets called from UiPropertyComparableList
      Dim pc As PropertycomparableEntity
      ' Only the first link whose Comparableid matches the comparable's id is removed. Exit For
      ' ends the loop right after Remove, so the enumeration does not carry on over a collection
      ' it has just changed.
      For Each pc In PropertyLead.Propertycomparable
         If pc.Comparableid = Comparable.Comparablepropertyid Then
            PropertyLead.Propertycomparable.Remove(pc)
            Exit For
         End If
      Next
      pc = Nothing
   End Sub

   Private Sub itmOfferDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOfferDelete.ItemClick
      UiPurchaseOfferList1.DeleteEntities()
   End Sub


   Private Sub itmOfferNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
      UiPurchaseOfferList1.NewEntity()
   End Sub

   Private Sub itmOfferOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
      UiPurchaseOfferList1.OpenEntity()
   End Sub

   Private Sub UiPropertyInformation1_Area_Changed(ByVal value As AlneLio.RealEstate.Data.EntityClasses.AreaEntity) Handles UiPropertyInformation1.Area_Changed
      ' The area is written straight onto the lead when it changes, because Save's field copy does
      ' not include it.
      PropertyLead.Area_ = value
   End Sub


   ''' <summary>
   ''' Baths is also copied from the panel's Baths property in Save, so the value set here is
   ''' written again at save time.
   ''' </summary>
   Private Sub UiPropertyInformation1_BathroomQTY_Changed(ByVal value As String) Handles UiPropertyInformation1.BathroomQTY_Changed
      If PropertyLead IsNot Nothing Then
         If PropertyLead IsNot Nothing Then
            ' CDec throws on a non-numeric string. This handler does not catch that; empty text is
            ' skipped.
            If PropertyLead IsNot Nothing AndAlso Not String.IsNullOrEmpty(value) Then PropertyLead.Baths = CDec(value)
         End If
      End If
   End Sub

   Private Sub UiPropertyInformation1_EquityButton_Clicked(ByVal value As Decimal) Handles UiPropertyInformation1.EquityButton_Clicked
      ' Equity is FMV minus the lien list's total. For example, an FMV of 200000 with liens
      ' totalling 150000 gives 50000. An FMV of 0 leaves Equity as it was.
      If UiPropertyInformation1.FMV = 0 Then Exit Sub
      UiPropertyInformation1.Equity = UiPropertyInformation1.FMV - UiLienList1.TotalLienAmount
   End Sub
   Private Sub UiPropertyInformation1_FMVButton_Clicked(ByVal value As Decimal) Handles UiPropertyInformation1.FMVButton_Clicked
      ' Kept as it is when there are no comparables or no square footage to base a value on.
      If UiPropertyComparableList1.GetFMV(CDec(UiPropertyInformation1.SquareFeet)) = 0 Then Return
      ' The result goes into the panel's FMV. Save copies it into PropertyLead.Fmv, and the equity
      ' button subtracts liens from it.
      UiPropertyInformation1.FMV = UiPropertyComparableList1.GetFMV(CDec(UiPropertyInformation1.SquareFeet))
   End Sub


   Private Sub UiPropertyInformation1_GaragDoorQuantity_Changed(ByVal value As Integer) Handles UiPropertyInformation1.GaragDoorQuantity_Changed
      ' The garage door quantity is written straight onto the lead, since Save's field copy does
      ' not include it. Without a loaded lead the change is ignored.
      If PropertyLead Is Nothing Then Exit Sub
      PropertyLead.Garagedoorqty = value
   End Sub

#End Region


End Class
#End Region
