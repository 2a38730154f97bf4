' Edits one repair record together with its notes, attached files, bids and materials, each shown
' in its own user control behind a ribbon page. The constructors set the repair entity, fill the
' controls from it and then attach removal trackers to its four child collections. Save gathers
' the dirty children, the tracked removals and the repair's own field edits into a single unit of
' work and commits it, then empties the trackers. Ribbon buttons mostly forward to the matching
' user control, and selecting a ribbon page brings that page's control to the front.
Option Strict On

Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports System.Windows.Forms

Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports DevExpress.XtraEditors

Public Class frmRepair

    ''' <summary>
    ''' The repair being edited; both constructors assign it before any other member reads it, and
    ''' every method below works on this one instance.
    ''' </summary>
    Private Repair As RepairEntity

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Repair = New RepairEntity
        ' A new repair has no stored data, so SetFields is not called and the detail control keeps
        ' its default values.
        SetLayout()
        SetTrackers()
    End Sub

    Public Sub New(ByVal value As RepairEntity)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Repair = value
        ' Layout is restored before SetFields writes values into the detail control.
        SetLayout()
        SetFields()
        ' Trackers are attached only after SetFields has loaded the repair's data, so they are
        ' attached to the child collections as they stand after loading.
        SetTrackers()

    End Sub

#Region "Form Specific Code"
    ''' <summary>
    ''' A pass-through to the detail control's scheduler storage; the form keeps no copy of its own.
    ''' </summary>
    Public Property ScheduleStorage() As DevExpress.XtraScheduler.SchedulerStorage
        Get
            Return UiRepairDetail1.Storage
        End Get
        Set(ByVal value As DevExpress.XtraScheduler.SchedulerStorage)
            UiRepairDetail1.Storage = value
        End Set
    End Property

    Private Sub SetLayout()
        UiRepairDetail1.RestoreLayout()
    End Sub

    ''' <summary>
    ''' Each tracker collects entities removed from the matching child collection of the repair;
    ''' Save turns their contents into deletes, and Clear empties them after a committed save or a
    ''' refresh.
    ''' </summary>
    Private BidTracker As New EntityCollection(Of RepairbidEntity)
    Private NoteTracker As New EntityCollection(Of NoteEntity)
    Private FileTracker As New EntityCollection(Of FileEntity)
    Private MaterialTracker As New EntityCollection(Of RepairmaterialEntity)
    ''' <summary>
    ''' The unit of work used by Save; a new one is created at the start of each Save call.
    ''' </summary>
    Private uow As New UnitOfWork2()

    ''' <summary>
    ''' Telling each collection to add deleted items to a tracker so they can be deleted all at once from the database.
    ''' </summary>
    Private Sub SetTrackers()
        Repair.Note.RemovedEntitiesTracker = Me.NoteTracker
        Repair.File.RemovedEntitiesTracker = Me.FileTracker
        Repair.Repairbid.RemovedEntitiesTracker = Me.BidTracker
        Repair.Repairmaterial.RemovedEntitiesTracker = Me.MaterialTracker
    End Sub

    ''' <summary>
    ''' This method will clear the trackers to ready them for the next use.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Clear()
        NoteTracker.Clear()
        FileTracker.Clear()
        BidTracker.Clear()
        MaterialTracker.Clear()
    End Sub

    ''' <summary>
    ''' This method will choose which tab to bring to the front.
    ''' </summary>
    ''' <param name="Title"></param>
    ''' <remarks>This method uses a select case statement to decide which 'User Control' to bring to the front.</remarks>
    Protected Overrides Sub SelectionPage(ByVal Title As String)
        ' The Title argument is not used; the choice comes from the caption of the selected ribbon
        ' page, e.g. selecting "Bids" brings UiRepairBid1 forward, and a caption not listed leaves
        ' the current control in front.
        Dim CurrentPage As String = Me.RibbonControl.SelectedPage.Text
        Select Case CurrentPage
            Case "Home"
                Me.UiRepairDetail1.BringToFront()
            Case "Notes"
                Me.UiNotes1.BringToFront()
            Case "Attached Files"
                Me.UiFiles1.BringToFront()
            Case "Bids"
                Me.UiRepairBid1.BringToFront()
            Case "Material"
                Me.UiMateriaList1.BringToFront()
        End Select
    End Sub

    ''' <summary>
    ''' This method will set the values on the controls.
    ''' </summary>
    Protected Overrides Sub SetFields()
        ' Only a repair that already exists is fetched through the builder before its values are
        ' read.
        If Not Repair.IsNew Then
            RepairBuilder.GetRepairData(Repair)
        End If

        With Me.UiRepairDetail1
            .RepairName = Repair.Repairname
            .Status = Repair.Status
            .StartDate = Repair.Startdate
            .EndDate = Repair.Enddate
            .RepairType = Repair.Repairtype
            .LaborAmount = Repair.Laborcost
            .Description = Repair.Repairdescription
            .InspectionDate = Repair.Inspectiondate
        End With

        ' The entity's own collections are handed to the controls, so adding or removing items
        ' there changes the collections that Save reads and that the trackers watch.
        Me.UiFiles1.DocumentList = Repair.File
        Me.UiMateriaList1.Entities = Repair.Repairmaterial
        Me.UiNotes1.Notes = Repair.Note
        Me.UiRepairBid1.DocumentList = Repair.Repairbid
        ' Recomputes the material total once the list is bound; its change event, handled further
        ' down, pushes the total into the detail control's MaterialAmount.
        Me.UiMateriaList1.UpdateMaterialTotal()
    End Sub

    ''' <summary>
    ''' The Save method for the form.
    ''' </summary>
    ''' <remarks>Adds the changed notes, files, bids and material and the removed items to the unit of work and saves them all at once.</remarks>
    Private Sub Save()
        Try
            ' A fresh unit of work for every call, so work queued by an earlier failed attempt is
            ' not committed twice.
            uow = New UnitOfWork2()

            ' The DirtyEntities count only decides whether to walk the collection; each item is
            ' still tested with IsDirty, so unchanged notes are not queued.
            If Me.Repair.Note.DirtyEntities.Count > 0 Then
                Dim newnote As NoteEntity

                For Each newnote In Me.Repair.Note
                    If newnote.IsDirty Then uow.AddForSave(newnote, True)
                Next
            End If

            If Me.Repair.File.DirtyEntities.Count > 0 Then
                Dim newfile As FileEntity

                For Each newfile In Me.Repair.File
                    ' Files, bids and materials use the four-argument AddForSave, passing Nothing
                    ' for the restriction and True for both refetch and recurse, while notes use
                    ' the two-argument form.
                    If newfile.IsDirty Then uow.AddForSave(newfile, Nothing, True, True)
                Next
            End If

            If Me.Repair.Repairbid.DirtyEntities.Count > 0 Then
                Dim newbid As RepairbidEntity

                For Each newbid In Me.Repair.Repairbid
                    If newbid.IsDirty Then uow.AddForSave(newbid, Nothing, True, True)
                Next
            End If

            If Repair.Repairmaterial.DirtyEntities.Count > 0 Then
                Dim newmaterial As RepairmaterialEntity

                For Each newmaterial In Repair.Repairmaterial
                    If newmaterial.IsDirty Then uow.AddForSave(newmaterial, Nothing, True, True)
                Next
            End If

            ' Removed children are queued for delete as whole collections, and empty trackers are
            ' skipped.
            If NoteTracker.Count > 0 Then
                uow.AddCollectionForDelete(NoteTracker)
            End If

            If FileTracker.Count > 0 Then
                uow.AddCollectionForDelete(FileTracker)
            End If

            If BidTracker.Count > 0 Then
                uow.AddCollectionForDelete(BidTracker)
            End If

            If MaterialTracker.Count > 0 Then
                uow.AddCollectionForDelete(MaterialTracker)
            End If
            ' Control values are copied into the entity before its IsDirty check below, so edits
            ' made only in the detail control still cause the repair to be saved.
            With Me.UiRepairDetail1
                Repair.Repairname = .RepairName
                Repair.Status = .Status
                Repair.Startdate = .StartDate
                Repair.Enddate = .EndDate
                Repair.Repairtype = .RepairType
                Repair.Laborcost = .LaborAmount
                Repair.Repairdescription = .Description
                Repair.Inspectiondate = .InspectionDate
            End With

            ' With no change to the repair itself but changes to its children, only the children
            ' are saved.
            If Repair.IsDirty Then
                uow.AddForSave(Repair, Nothing, True, True)
            End If

            ' The callback, if set, receives the repair before anything is committed; if it
            ' throws, the catch shows the error and SaveUnitOfWork is not reached.
            If Me.SaveEntity_Click IsNot Nothing Then Me.SaveEntity_Click.Invoke(Repair)

            ' Every queued save and delete is committed through one SaveUnitOfWork call.
            Database.SaveUnitOfWork(uow)
            ' Trackers are emptied only after the commit returns; on an exception they keep their
            ' removals, so the next Save queues those deletes again.
            Clear()
        Catch ex As Exception
            ' Any failure shows the full exception text, and the form stays open with its edits in
            ' place.
            XtraMessageBox.Show(ex.ToString, "Repair Was Not Saved")
        End Try
    End Sub
#End Region

#Region "Event Handlers"

    Private Sub frmRepair_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub frmRepair_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        ' SelectionPage decides the page from the ribbon itself, so the Title passed here has no
        ' effect.
        SelectionPage(Title)
    End Sub

    Private Sub itmBidDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmBidDelete.ItemClick
        UiRepairBid1.DeleteSelected()
    End Sub

    Private Sub itmBidNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmBidNew.ItemClick
        UiRepairBid1.NewFile()
    End Sub

    Private Sub itmBidOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmBidOpen.ItemClick
        UiRepairBid1.OpenFile()
    End Sub

    Private Sub itmBidSaveAs_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmBidSaveAs.ItemClick
        UiRepairBid1.SaveAs()
    End Sub

    Private Sub itmClose_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Me.Close()
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        ' Only a Yes answer goes on to the delete.
        If DevExpress.XtraEditors.XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Bid?", "Delete Confirm", System.Windows.Forms.MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
            Try
                ' Deletion is left to the DeleteEntity_Click callback; the form closes only if
                ' that call returns without throwing, otherwise the error text is shown and the
                ' form stays open.
                Me.DeleteEntity_Click.Invoke(Repair)
                Me.Close()
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Deletion Error.")
            End Try
        End If
    End Sub

    Private Sub itmFileDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileDelete.ItemClick
        UiFiles1.DeleteSelected()
    End Sub

    Private Sub itmFileNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileNew.ItemClick
        UiFiles1.NewFile()
    End Sub

    Private Sub itmFileOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileOpen.ItemClick
        UiFiles1.OpenFile()
    End Sub

    Private Sub itmFileSaveAs_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileSaveAs.ItemClick
        UiFiles1.SaveAs()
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

    Private Sub itmNotePrint_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itmNotePrint.Disposed
        ' The item goes with the window; the Print drop-down lets go of its link to it.
        For Each link As DevExpress.XtraBars.BarItemLink In popPrint.ItemLinks.Where(Function(l) l.Item Is itmNotePrint).ToArray()
            popPrint.ItemLinks.Remove(link)
        Next
    End Sub

    Private Sub itmNotePrintPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNotePrintPreview.ItemClick
        UiNotes1.PrintPreviewNote()
    End Sub

    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        ' SetFields rewrites the detail control from the entity, replacing control edits not yet
        ' copied back by Save, and for an existing repair it fetches the data again first.
        Me.SetFields()
        ' Clearing after the refresh drops removals that were never saved, so they will not be
        ' deleted by a later Save.
        Clear()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Me.Save()
    End Sub

    Private Sub itmMaterialNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmMaterialNew.ItemClick
        UiMateriaList1.NewMaterial()
    End Sub

    Private Sub itmMaterialOpen_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmMaterialOpen.ItemClick
        UiMateriaList1.OpenMaterial()
    End Sub

    Private Sub itmRepairMaterialAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairMaterialAdd.ItemClick
        UiMateriaList1.AddMaterial()
    End Sub

    Private Sub itmRepairMaterialOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairMaterialOpen.ItemClick
        UiMateriaList1.OpenRepairMaterial()
    End Sub

    Private Sub itmRepairMaterialRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRepairMaterialRemove.ItemClick
        UiMateriaList1.RemoveMaterial()
    End Sub

    Private Sub UiMateriaList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiMateriaList1.ShowForm
        ' Forms opened from the material list share this form's MDI parent and appear beside it
        ' rather than inside it.
        frm.MdiParent = Me.MdiParent
    End Sub

    Private Sub UiMateriaList1_TotalMaterialCost_Changed(ByVal value As Decimal) Handles UiMateriaList1.TotalMaterialCost_Changed
        ' Keeps the detail control's material amount equal to the list's running total whenever
        ' that total changes.
        UiRepairDetail1.MaterialAmount = value
    End Sub

    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        ' The Home page is selected before the detail control's layout customization is opened.
        RibbonControl.SelectedPage = rpgHome
        UiRepairDetail1.Customize()
    End Sub
#End Region

End Class
