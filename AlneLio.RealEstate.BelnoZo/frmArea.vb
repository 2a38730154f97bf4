' Edits one area record and its cost and repair estimate lists, then saves or deletes them through
' a single unit of work. A constructor loads the area into the controls with SetFields and links
' both estimate lists to removal trackers. Save copies the control values back onto the entity and
' queues tracked removals for deletion. It then queues the area itself, commits, and calls Clear
' to reset the unit of work and trackers for the next save.
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.EntityClasses

Public Class frmArea
   Inherits frmDetail
   ''' <summary>
   ''' The entity being edited; each method reads or writes this one instance.
   ''' </summary>
   Dim Area As AreaEntity
   ''' <summary>
   ''' Through SetTrackers, receives the cost estimates removed from the area's list, so Save can
   ''' queue them for deletion.
   ''' </summary>
   Dim CostEstimateTracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.AreacostestimateEntity)
   ''' <summary>
   ''' Receives removed repair estimates in the same way, for the same use in Save.
   ''' </summary>
   Dim RepairEstimateTracker As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.ArearepairestimateEntity)
   ''' <summary>
   ''' Collects the work for one save; Clear replaces it after each successful commit, so work
   ''' already committed is not queued again.
   ''' </summary>
   Dim uow As New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2

   Public Sub New()
      ' This call is required by the Windows Form Designer.
      InitializeComponent()
      ' A new area is not loaded or shown through SetFields, so the controls keep their designer
      ' values.
      Area = New AreaEntity
      SetTrackers()
   End Sub

   Public Sub New(ByVal item As AreaEntity)
      ' This call is required by the Windows Form Designer.
      InitializeComponent()
      Area = item
      ' SetFields comes before SetTrackers here, so the trackers are attached to the child lists
      ' the area has after loading.
      SetFields()
      SetTrackers()
   End Sub

   Private Sub SetTrackers()
      ' Setting a tracker makes the collection copy each entity removed from it into that tracker,
      ' rather than dropping it.
      Area.Areacostestimate_.RemovedEntitiesTracker = CostEstimateTracker
      Area.Arearepairestimate_.RemovedEntitiesTracker = RepairEstimateTracker
   End Sub

   Private Sub Clear()
      uow = New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2
      ' Only the tracker contents are emptied; the trackers stay attached to the area's lists.
      CostEstimateTracker.Clear()
      RepairEstimateTracker.Clear()
   End Sub

   Protected Overrides Sub SetFields()
      ' Only an area that is already stored goes through AreaBuilder.GetArea before its values are
      ' copied.
      If Not Area.IsNew Then
         AreaBuilder.GetArea(Area)
      End If
      With UiArea1
         .AreaName = Area.Areaname
         .AveragePropertyPrice = Area.Averageprice
         .AverageSalary = Area.Averagesalary
         .Bathrooms = Area.Baths
         .Bedrooms = Area.Beds
         .City = Area.City
         .DaysonMarket = Area.Daysonmarket
         .Description = Area.Description
         .FiveRoomRent = Area.Fivebedrent
         .FourRoomRent = Area.Fourbedrent
         .Insurance = Area.Insurance
         .OneRoomRent = Area.Onebedrent
         .PropertyTaxes = Area.Taxes
         .PropertyType = Area.Propertytype
         .SquareFeet = Area.Squarefeet
         .State = Area.State
         .ThreeRoomRent = Area.Threebedrent
         .TwoRoomRent = Area.Twobedrent
         .Year = Area.Year
         .Zip = Area.Zip
      End With

      ' The grids get the area's own collections, so rows removed in the grids reach the trackers.
      uiAreaCostEstimates.Entities = Area.Areacostestimate_
      uiAreaRepairEstimates.Entities = Area.Arearepairestimate_

   End Sub

   Protected Overridable Sub FormClose()
      ' When a Close_Click handler is set, the form passes itself to that handler instead of
      ' closing itself.
      If Close_Click Is Nothing Then
         Me.Close()
      Else
         Close_Click(Me)
      End If
   End Sub

   Protected Overrides Sub SelectionPage(ByVal Title As String)
      ' Titles must match exactly, and any other title changes nothing.
      Select Case Title
         Case "Home"
            UiArea1.BringToFront()
         Case "Cost Estimates"
            uiAreaCostEstimates.BringToFront()
         Case "Repair Estimates"
            uiAreaRepairEstimates.BringToFront()
      End Select
   End Sub

   Public Sub Save()
      Try
         ' Removals are queued before the area is saved, and an empty tracker is never added.
         If CostEstimateTracker.Count > 0 Then
            uow.AddCollectionForDelete(CostEstimateTracker)
         End If

         If RepairEstimateTracker.Count > 0 Then
            uow.AddCollectionForDelete(RepairEstimateTracker)
         End If

         With UiArea1
            Area.Areaname = .AreaName
            Area.Averageprice = .AveragePropertyPrice
            Area.Averagesalary = .AverageSalary
            Area.Baths = .Bathrooms
            Area.Beds = .Bedrooms
            Area.City = .City
            Area.Daysonmarket = .DaysonMarket
            Area.Description = .Description
            Area.Fivebedrent = .FiveRoomRent
            Area.Fourbedrent = .FourRoomRent
            Area.Insurance = .Insurance
            Area.Onebedrent = .OneRoomRent
            Area.Taxes = .PropertyTaxes
            Area.Propertytype = .PropertyType
            Area.Squarefeet = .SquareFeet
            Area.State = .State
            Area.Threebedrent = .ThreeRoomRent
            Area.Twobedrent = .TwoRoomRent
            Area.Year = .Year
            Area.Zip = .Zip
         End With
         ' The update stamp and user are set on every save, even when no field changed.
         Area.Updatetimestamp = Date.Now
         Area.Updateuser = CurrentUser.GetCurrentUser.UserID

         ' The last two arguments ask for the area to be refetched after saving and for its
         ' related estimates to be saved with it.
         uow.AddForSave(Area, Nothing, True, True)

         If SaveEntity_Click Is Nothing Then
         Else
            ' The handler runs before the commit, so it sees the updated area before the database
            ' has it.
            SaveEntity_Click(Area)
         End If

         Database.SaveUnitOfWork(uow)

         ' If the commit throws, this is skipped, so the queued work and tracked removals stay in
         ' place.
         Clear()
      Catch ex As Exception
         DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Area Was Not Saved")
      End Try


   End Sub


   Private Sub itmClose_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
      FormClose()
   End Sub

   Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
      If DevExpress.XtraEditors.XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Area?", "Delete Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
         Try
            If DeleteEntity_Click Is Nothing Then
            Else
               ' This handler runs before the database delete, so it still runs when that delete
               ' later fails.
               DeleteEntity_Click(Area)
            End If

            Database.DeleteEntity(Area)
            ' The form closes only after a successful delete; after an error it stays open.
            FormClose()
         Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Deletion Error.")
         End Try
      End If
   End Sub

   Private Sub frmArea_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
      SelectionPage(Title)
   End Sub


   Private Sub itmExpenseEstimateAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExpenseEstimateAdd.ItemClick
      uiAreaCostEstimates.NewEntity()
   End Sub

   Private Sub itmExpenseEstimateRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExpenseEstimateRemove.ItemClick
      uiAreaCostEstimates.DeleteEntities()
   End Sub

   Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
      If NewEntity_Click Is Nothing Then
         ' The new form goes into its own container, and its close callback is set to the
         ' container's CloseForm.
         Dim f As New frmArea(New AreaEntity)
         Dim c As New frmContainer(f)
         f.CloseClick = AddressOf c.CloseForm
         c.Text = "New Area"
         f.Show()
      Else
         NewEntity_Click(Me)
      End If
   End Sub

   Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
      ' The area is reloaded first, and then any pending removals and queued work are discarded.
      SetFields()
      Clear()
   End Sub

   Private Sub itmRepairEstimateAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairEstimateAdd.ItemClick
      uiAreaRepairEstimates.NewEntity()
   End Sub

   Private Sub itmRepairEstimateRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairEstimateRemove.ItemClick
      uiAreaRepairEstimates.DeleteEntities()
   End Sub

   Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
      Save()
   End Sub

   Private Sub itmCostEstimateOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCostEstimateOpen.ItemClick
      uiAreaCostEstimates.OpenEntity()
   End Sub

   Private Sub itmRepairEstimateOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairEstimateOpen.ItemClick
      uiAreaRepairEstimates.OpenEntity()
   End Sub
End Class
