' Edits one buyer-criteria record across three pages (property fields, linked locations and notes)
' and saves it in a single unit of work. At construction the entity's area and note collections
' are wired to two tracker collections that collect removed children, so Save can queue deletes
' together with the dirty children and the criteria itself. SetFields copies entity values into
' the property page when an existing record is opened, and Save copies them back, stamps user and
' time, raises SaveEntity_Click, commits, then resets the trackers and the unit of work. The
' property page's layout is restored on load and saved on close.
Imports DevExpress.XtraEditors
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Public Class frmBuyerCriteria
    Inherits frmDetail

    ''' <summary>
    ''' The entity being edited; both constructors assign it before SetTrackers, which reads its
    ''' collections.
    ''' </summary>
    Dim Criteria As BuyercriteriaEntity
    ''' <summary>
    ''' Collects BuyerareaEntity objects removed from Criteria.Buyerarea so Save can delete them;
    ''' emptied by Clear after a successful save.
    ''' </summary>
    Dim AreaTracker As New EntityCollection(Of BuyerareaEntity)
    Dim NoteTracker As New EntityCollection(Of NoteEntity)
    ''' <summary>
    ''' Accumulates the saves and deletes of one Save call.
    ''' </summary>
    Dim uow As New UnitOfWork2

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' A new entity skips SetFields, so the pages keep whatever values they start with.
        Criteria = New BuyercriteriaEntity
        SetTrackers()
    End Sub

    Public Sub New(ByVal value As BuyercriteriaEntity)
        InitializeComponent()
        Me.Criteria = value
        SetFields()
        SetTrackers()
    End Sub

    Private Sub SetTrackers()
        ' With RemovedEntitiesTracker set, LLBLGen adds each entity removed from the collection to
        ' the tracker; without it, removals made on the Locations or Notes pages would never reach
        ' the database.
        Criteria.Buyerarea.RemovedEntitiesTracker = AreaTracker
        Criteria.Note.RemovedEntitiesTracker = NoteTracker
    End Sub

    Private Sub Clear()
        AreaTracker.Clear()
        NoteTracker.Clear()
        ' Replaced so that items already committed are not submitted again by the next Save.
        uow = New UnitOfWork2
    End Sub

    ''' <summary>
    ''' A title matching none of the three cases leaves the current page in front.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)
        Select Case Title
            Case "Home"
                UiPropertyCriteria1.BringToFront()
            Case "Locations"
                UiCriteriaArea1.BringToFront()
            Case "Notes"
                UiNotes1.BringToFront()

        End Select
    End Sub

    Protected Overrides Sub SetFields()
        ' Only persisted records are reloaded through the builder; a new entity has nothing to
        ' fetch.
        If Me.Criteria.IsNew = False Then Builder.BuyerCriteriaBuilder.GetBuyerCriteriaData(Criteria)
        With UiPropertyCriteria1
            .PropertyType = Criteria.Propertytype
            .PropertyStyle = Criteria.Style
            .Year = Criteria.Yearbuilt
            .Beds = Criteria.Beds
            .Baths = Criteria.Baths
            .TotalRooms = Criteria.Totalrooms
            .LotSize = Criteria.Lotsize
            .SquareFeet = Criteria.Squarefeet
            .Heating = Criteria.Heating
            .Cooling = Criteria.Cooling
            .Foundation = Criteria.Foundation
            .Exterior = Criteria.Exterior
            .Garage = Criteria.Garage
        End With
        Me.UiNotes1.Notes = Criteria.Note
        ' The locations page takes its list from the builder rather than from Criteria.Buyerarea
        ' directly.
        UiCriteriaArea1.AreaLocations = Builder.BuyerCriteriaBuilder.GetBuyerCriteriaArea(Criteria)
        UiPropertyCriteria1.RestoreLayout()
    End Sub

    Private Sub Save()
        Try
            ' The DirtyEntities count guards the loop, which then queues each changed link with
            ' refetch and recursive save enabled.
            If Criteria.Buyerarea.DirtyEntities.Count > 0 Then
                For Each e As BuyerareaEntity In Criteria.Buyerarea
                    If e.IsDirty Then uow.AddForSave(e, Nothing, True, True)
                Next
            End If

            If Criteria.Note.DirtyEntities.Count > 0 Then
                For Each e As NoteEntity In Criteria.Note
                    ' Notes are queued with refetch only, not recursively.
                    If e.IsDirty Then uow.AddForSave(e, Nothing, True)
                Next
            End If

            ' The trackers hold every child removed since the last successful save, and all of
            ' them are queued for deletion in the same unit of work.
            If AreaTracker.Count > 0 Then uow.AddCollectionForDelete(AreaTracker)
            If NoteTracker.Count > 0 Then uow.AddCollectionForDelete(NoteTracker)

            With UiPropertyCriteria1
                Criteria.Propertytype = .PropertyType
                Criteria.Style = .PropertyStyle
                Criteria.Yearbuilt = .Year
                Criteria.Beds = .Beds
                Criteria.Baths = .Baths
                Criteria.Totalrooms = .TotalRooms
                Criteria.Lotsize = .LotSize
                Criteria.Squarefeet = .SquareFeet
                Criteria.Heating = .Heating
                Criteria.Cooling = .Cooling
                Criteria.Foundation = .Foundation
                Criteria.Exterior = .Exterior
                Criteria.Garage = .Garage

                ' Timestamp and user are stamped on every save, even when no field changed.
                Criteria.Updatetimestamp = DateTime.Now
                Criteria.Updateuser = CurrentUser.GetCurrentUser.UserID
            End With

            ' Listeners receive the entity after the page values are copied but before anything is
            ' committed.
            SaveEntity_Click.Invoke(Criteria)

            ' The criteria is queued last, recursively and with refetch, then the whole batch is
            ' committed at once.
            uow.AddForSave(Criteria, Nothing, True, True)
            Database.SaveUnitOfWork(uow)
            ' Reached only when the commit succeeds; after an exception the trackers and the
            ' queued work are kept.
            Clear()
        Catch ex As Exception
            ' Any exception, whether from a listener or the commit, is shown in full.
            XtraMessageBox.Show(ex.ToString, "Criteria Was Not Saved")
        End Try
    End Sub

    Private Sub Delete()
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Criteria?", "Delete Confirm", System.Windows.Forms.MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
            Try
                ' The actual deletion is left to DeleteEntity_Click listeners; the form closes
                ' only if that call does not throw.
                DeleteEntity_Click.Invoke(Criteria)
                Me.Close()
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Deletion Error")
            End Try
        End If
    End Sub

#Region "Ribbon Control Events"

    Private Sub itmClose_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Me.UiPropertyCriteria1.SaveLayout()
        Me.Close()
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        Me.Delete()
    End Sub

    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        ' Passes the ribbon item as the argument, not the entity.
        NewEntity_Click.Invoke(sender)
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Me.Save()
    End Sub

    Private Sub itmLocationAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLocationAdd.ItemClick
        UiCriteriaArea1.AddArea()
    End Sub

    Private Sub itmLocationRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLocationRemove.ItemClick
        UiCriteriaArea1.RemoveArea()
    End Sub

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

#End Region

#Region "Form Level Events"

    Private Sub frmBuyerCriteria_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every closing path, so closing through itmClose saves the layout twice.
        UiPropertyCriteria1.SaveLayout()
    End Sub

    Private Sub frmBuyerCriteria_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        SelectionPage(Title)
    End Sub

    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Criteria Note"
    End Sub

    Private Sub UiCriteriaArea1_AreaAdded_Click(ByVal Area As AreaEntity) Handles UiCriteriaArea1.AreaAdded_Click
        Dim BuyerCriteriaArea As New BuyerareaEntity
        ' Adding the link to both the area's and the criteria's collections ties it to both
        ' parents by object reference, so it gets both keys when saved.
        Area.Buyerarea.Add(BuyerCriteriaArea)
        Criteria.Buyerarea.Add(BuyerCriteriaArea)
        ' Only clears the local variable; the entity stays in both collections.
        BuyerCriteriaArea = Nothing
    End Sub

    Private Sub UiCriteriaArea1_RemoveArea_Click(ByVal Area As AreaEntity) Handles UiCriteriaArea1.RemoveArea_Click
        ' Matches on the area key, and only the first link with that key is removed.
        For Each ba As BuyerareaEntity In Criteria.Buyerarea
            ' Removing from Criteria.Buyerarea places the link in AreaTracker for deletion on
            ' Save; Exit Sub ends the For Each right away, so the loop never continues over the
            ' collection it has just changed.
            If ba.Area = Area.Areaid Then
                Criteria.Buyerarea.Remove(ba)
                Exit Sub
            End If
        Next
    End Sub

#End Region


End Class
