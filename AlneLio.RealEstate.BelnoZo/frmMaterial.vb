' A detail form for one material entity. A constructor either creates a new MaterialEntity or
' takes an existing one, fills the detail control and the supplier list from it, and attaches
' removal trackers to the supplier collections. Save copies the detail control's values back into
' the entity, queues changed supplier links, tracked removals and the material in one unit of
' work, then persists it and resets that state. Close, new and delete defer to assigned delegates
' where present. The picture and supplier buttons forward to the two child controls, whose layouts
' are restored on construction and saved on closing.
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports DevExpress.XtraEditors

Partial Public Class frmMaterial
    Inherits frmDetail

#Region " Fields "
    Private Material As MaterialEntity
    ''' <summary>
    ''' Holds pending saves and deletes until Save persists them; Clear replaces it afterwards so
    ''' already-saved work is not queued twice.
    ''' </summary>
    Private uow As UnitOfWork2 = New UnitOfWork2
    ''' <summary>
    ''' Receives suppliers removed from the material's collection through RemovedEntitiesTracker, so
    ''' Save can delete them in the same unit of work.
    ''' </summary>
    Private SupplierTracker As New EntityCollection(Of SupplierEntity)
    Private SupplierMaterialTracker As New EntityCollection(Of SuppliermaterialEntity)
#End Region

#Region " Constructor "
    ''' <summary>
    ''' Used for a new material: SetFields is not called, so no entity data is copied into the
    ''' controls.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Material = New MaterialEntity
        SetLayout()
        SetTracker()
    End Sub
    ''' <summary>
    ''' Used for an existing or supplied material; its data is loaded and shown before the trackers
    ''' are attached.
    ''' </summary>
    Public Sub New(ByVal value As MaterialEntity)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Material = value
        SetLayout()
        SetFields()
        SetTracker()

    End Sub

    ''' <summary>
    ''' With a tracker set, LLBLGen adds each entity removed from the collection to that tracker
    ''' instead of just dropping it.
    ''' </summary>
    Private Sub SetTracker()
        Me.Material.SupplierCollectionViaSuppliermaterial.RemovedEntitiesTracker = SupplierTracker
        Me.Material.Suppliermaterial.RemovedEntitiesTracker = SupplierMaterialTracker
    End Sub

    Private Sub SetLayout()
        UiMaterialDetail1.RestoreLayout()
        UiSupplierMaterialList1.RestoreLayout()
    End Sub

#End Region

#Region " Methods "
    ''' <summary>
    ''' Called after a successful save and on refresh. It empties the trackers so removals already
    ''' deleted, or discarded by a refresh, are not deleted again.
    ''' </summary>
    Private Sub Clear()
        uow = New UnitOfWork2
        SupplierTracker.Clear()
        SupplierMaterialTracker.Clear()
    End Sub
#End Region

#Region " Events "
    Private Sub frmMaterial_FormClosing(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        UiSupplierMaterialList1.SaveLayout()
        UiMaterialDetail1.SaveLayout()
    End Sub
    ''' <summary>
    ''' Forwards the page title raised by the base form to SelectionPage.
    ''' </summary>
    Private Sub frmMaterial_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        SelectionPage(Title)
    End Sub

#End Region

#Region " Entity Handling Methods "
    ''' <summary>
    ''' Titles must match exactly; any other title leaves the visible control unchanged.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)
        Select Case Title
            Case "Home"
                Me.UiMaterialDetail1.BringToFront()
            Case "Suppliers"
                Me.UiSupplierMaterialList1.BringToFront()
        End Select
    End Sub
    Protected Overrides Sub SetFields()
        ' Only a stored material is fetched again; a new entity has nothing in the database to
        ' load.
        If Not Material.IsNew Then
            MaterialBuilder.GetMaterialData(Me.Material)
        End If
        With UiMaterialDetail1
            .MaterialName = Me.Material.Name
            .UPC = Me.Material.Upc
            .ModelNumber = Me.Material.Modelnumber
            .CostPerUnit = Me.Material.Costperunit
            .Category = Me.Material.Category
            .Specification = Me.Material.Specification
            .Description = Me.Material.Description
            ' The picture collection is handed over as the entity's own collection, while the
            ' scalar values are copied back one by one in Save.
            .Pictures = Me.Material.Materialpicture
        End With
        UiSupplierMaterialList1.Entities = Me.Material.Suppliermaterial
    End Sub
    Public Sub Save()
        Try
            ' Dirty link rows are queued one by one so unchanged rows are not written.
            If Material.Suppliermaterial.DirtyEntities.Count > 0 Then
                Dim entity As New SuppliermaterialEntity
                For Each entity In Material.Suppliermaterial
                    ' Queues the entity with refetch after save and recursive saving of its
                    ' related dirty entities.
                    If entity.IsDirty Then uow.AddForSave(entity, Nothing, True, True)
                Next
            End If

            If SupplierTracker.Count > 0 Then
                uow.AddCollectionForDelete(SupplierTracker)
            End If

            If SupplierMaterialTracker.Count > 0 Then
                uow.AddCollectionForDelete(SupplierMaterialTracker)
            End If

            With UiMaterialDetail1
                ' The control values are copied before the IsDirty check, so edits made in the
                ' control mark the entity dirty and get queued.
                Material.Name = .MaterialName
                Material.Upc = .UPC
                Material.Modelnumber = .ModelNumber
                Material.Costperunit = .CostPerUnit
                Material.Category = .Category
                Material.Specification = .Specification
                Material.Description = .Description
            End With

            If Material.IsDirty Then uow.AddForSave(Material, Nothing, True, True)
            ' Subscribers see the material with its new values before the database write happens.
            If SaveEntity_Click IsNot Nothing Then SaveEntity_Click.Invoke(Material)
            Database.SaveUnitOfWork(uow)

            ' Skipped when saving throws, so the queued work and tracked removals stay in place
            ' for another Save.
            Clear()

        Catch ex As Exception
            ' Shows the whole exception text, including the stack trace.
            XtraMessageBox.Show(ex.ToString, "Material Was Not Saved")
        End Try
    End Sub
    
    ''' <summary>
    ''' With no close delegate the form closes itself; otherwise the owner decides, for example a
    ''' container closing it.
    ''' </summary>
    Protected Overridable Sub FormClose()
        If Close_Click Is Nothing Then
            Me.Close()
        Else
            Close_Click.Invoke(Me)
        End If
    End Sub
#End Region

#Region " Load & Save Ribbon Button Clicks "
    Private Sub itmClose_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        FormClose()
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Material?", _
                                "Delete Confirm", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Try
                ' The delegate runs before the delete, and if the delete throws, FormClose is
                ' skipped and the form stays open.
                If DeleteEntity_Click IsNot Nothing Then DeleteEntity_Click.Invoke(Material)
                Database.DeleteEntity(Material)
                FormClose()
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Deletion Error.")
            End Try
        End If

    End Sub

    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        ' Without a delegate, a new material form opens inside its own frmContainer, and its close
        ' requests are routed to that container.
        If NewEntity_Click Is Nothing Then
            Dim frm As New frmMaterial(New MaterialEntity)
            Dim cont As New frmContainer(frm)
            frm.CloseClick = New frmDetail.CloseForm(AddressOf cont.CloseForm)
            cont.Text = "Building Material"
            frm.Show()
            frm = Nothing
        Else
            NewEntity_Click.Invoke(Me)
        End If
    End Sub

    ''' <summary>
    ''' Reloads the entity into the controls, then discards queued work and tracked removals.
    ''' </summary>
    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        SetFields()
        Clear()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Save()
    End Sub

    Private Sub itmPictureDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPictureDelete.ItemClick
        UiMaterialDetail1.DeletePicture()
    End Sub

    Private Sub itmPictureNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPictureNew.ItemClick
        UiMaterialDetail1.NewPicture()
    End Sub

    Private Sub itmPictureNext_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPictureNext.ItemClick
        UiMaterialDetail1.NextPicture()
    End Sub

    Private Sub itmPicturePrevious_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPicturePrevious.ItemClick
        UiMaterialDetail1.PreviousPicture()
    End Sub

    Private Sub itmSupplierAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSupplierAdd.ItemClick
        UiSupplierMaterialList1.AddSupplier()
    End Sub

    Private Sub itmSupplierNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSupplierNew.ItemClick
        UiSupplierMaterialList1.NewSupplier()
    End Sub

    Private Sub itmSupplierRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSupplierRemove.ItemClick
        UiSupplierMaterialList1.RemoveSupplier()
    End Sub

    Private Sub itmSupplierOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSupplierOpen.ItemClick
        UiSupplierMaterialList1.OpenSupplier()
    End Sub

    ''' <summary>
    ''' Puts supplier forms opened from the list under this form's MDI parent.
    ''' </summary>
    Private Sub UiSupplierMaterialList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiSupplierMaterialList1.ShowForm
        frm.MdiParent = Me.MdiParent
        frm.Text = "Supplier"
    End Sub

    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        ' Switches to the Home ribbon page before starting customization of the detail control.
        RibbonControl.SelectedPage = rpgHome
        UiMaterialDetail1.Customize()
    End Sub
#End Region

End Class
