' Lists supplier-material link rows in a grid and lets the user add, remove and open them. New
' rows come from a material or supplier selection dialog, skipping picks that a row already
' references, or from saving a new material or supplier in a detail form whose save, delete and
' new callbacks point back into this class. Each new link row is attached to its material's or
' supplier's own Suppliermaterial collection and to the base Entities collection, then stamped
' with the time and the current user. The grid layout is saved and restored under one fixed name.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Imports DevExpress.Utils
Imports DevExpress.XtraEditors


Public Class uiSupplierMaterialList

    Inherits AlneLio.RealEstate.BelnoZo.uiListBase


    ''' <summary>
    ''' Key handed to both base layout methods, so saving and restoring use the same stored layout.
    ''' </summary>
    Private Const LayoutName As String = "SupplierMaterialListLayout"


    Public Sub New()
        InitializeComponent()

        ' Entities must hold SuppliermaterialEntity items, because every loop below casts its
        ' elements to that type.
        MyBase.Entities = New EntityCollection(Of SuppliermaterialEntity)

        GridView1.OptionsView.ColumnAutoWidth = True

    End Sub

    Protected Overrides Sub ShowDetail(ByVal value As IEntity2)

        OpenSupplierMaterial(value)

    End Sub


#Region " Material > Supplier Material "

    ''' <summary>
    ''' Save callback of the material detail form: a link row is added only while the material IsNew
    ''' is True, so saving an existing material adds nothing.
    ''' </summary>
    Private Sub AddMaterial(ByVal item As IEntity2)

        Dim Material As MaterialEntity
        Material = DirectCast(item, MaterialEntity)
        If Material.IsNew = True Then
            'New Material
            AddSupplierMaterial(Material)
        End If

    End Sub

    Public Sub AddMaterial()
        Dim frm As New dlgMaterialSelection
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then

            For Each Material As MaterialEntity In frm.SelectedMaterials

                Dim exists As Boolean = False

                ' A material counts as present if any row has its Materialid, whichever supplier
                ' that row has; picking materials A and B when A already has a row adds a row for
                ' B only.
                For Each item As SuppliermaterialEntity In Entities
                    If item.Material = Material.Materialid Then
                        exists = True
                        Exit For
                    End If
                Next

                If Not exists Then
                    AddSupplierMaterial(Material)
                End If

            Next

        End If
    End Sub

    ''' <summary>
    ''' Delete callback of the material detail form: it removes only the first row that references
    ''' the material, not the material itself.
    ''' </summary>
    Private Sub RemoveMaterial(ByVal item As IEntity2)

        Dim SupplierMaterial As SuppliermaterialEntity
        Dim Material As MaterialEntity
        Material = DirectCast(item, MaterialEntity)

        For Each SupplierMaterial In Entities
            If SupplierMaterial.Material = Material.Materialid Then
                Entities.Remove(SupplierMaterial)
                ' Leaving right after Remove keeps the loop from going on over the collection it
                ' just changed.
                Exit Sub
            End If
        Next

    End Sub

    Public Sub NewMaterial()
        ShowMaterial(New MaterialEntity)
    End Sub

    ''' <summary>
    ''' This overload ignores its argument, so both overloads open an empty material form.
    ''' </summary>
    Public Sub NewMaterial(ByVal value As Object)
        ShowMaterial(New MaterialEntity)
    End Sub

    Public Sub OpenMaterial()

        ' The guard tests the selection, but the row is then read from the focused handle.
        If GridView1.SelectedRowsCount = 0 Then
            Exit Sub
        End If

        Dim supplierMaterial As SuppliermaterialEntity = DirectCast(GridView1.GetRow(GridView1.FocusedRowHandle), SuppliermaterialEntity)

        ' If the row has no related material loaded, the TypeOf tests in the dispatch fail and
        ' nothing opens.
        OpenSupplierMaterial(supplierMaterial.Material_)


    End Sub

    Private Sub ShowMaterial(ByVal item As MaterialEntity)
        Dim detailForm As New frmMaterial(item)
        ' These callbacks let the detail form add or remove link rows in this list when its
        ' buttons are used.
        detailForm.SaveClick = AddressOf AddMaterial
        detailForm.DeleteClick = AddressOf RemoveMaterial
        detailForm.NewClick = AddressOf NewMaterial
        detailForm.Text = "Building Material"

        ShowDetailForm(detailForm)

        detailForm.Show()
    End Sub


#End Region

#Region " Supplier > Supplier Material "

    Public Sub AddSupplier()

        Dim frm As New dlgSupplierSelection
        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then

            For Each Supplier As SupplierEntity In frm.SelectedSuppliers

                Dim exists As Boolean = False

                For Each item As SuppliermaterialEntity In Entities
                    ' The supplier check works like the material check: any row with this
                    ' Supplierid counts as a match.
                    If item.Supplier = Supplier.Supplierid Then
                        exists = True
                        Exit For
                    End If
                Next

                If Not exists Then
                    AddSupplierMaterial(Supplier)
                End If

            Next

        End If


    End Sub

    Private Sub AddSupplierMaterial(ByVal item As MaterialEntity)

        Dim supplierMaterial As SuppliermaterialEntity

        supplierMaterial = New SuppliermaterialEntity()


        ' Adding the row to the material's related collection lets the ORM tie it to that
        ' material, and adding it to Entities shows it in the grid.
        item.Suppliermaterial.Add(supplierMaterial)

        Entities.Add(supplierMaterial)


        ' The audit fields are set after both adds, and the creator and updater both get the
        ' current user's ID.
        supplierMaterial.Updatetimestamp = DateTime.Now
        supplierMaterial.Createuser = CurrentUser.GetCurrentUser().UserID
        supplierMaterial.Updateuser = CurrentUser.GetCurrentUser().UserID

        supplierMaterial = Nothing


    End Sub

    Private Sub AddSupplierMaterial(ByVal item As SupplierEntity)

        Dim supplierMaterial As SuppliermaterialEntity

        supplierMaterial = New SuppliermaterialEntity()


        item.Suppliermaterial.Add(supplierMaterial)

        Entities.Add(supplierMaterial)


        supplierMaterial.Updatetimestamp = DateTime.Now
        supplierMaterial.Createuser = CurrentUser.GetCurrentUser().UserID
        supplierMaterial.Updateuser = CurrentUser.GetCurrentUser().UserID

        supplierMaterial = Nothing

    End Sub

    ''' <summary>
    ''' Save callback of the supplier detail form, with the same IsNew-only rule as for materials.
    ''' </summary>
    Private Sub AddSupplier(ByVal item As IEntity2)

        Dim Supplier As SupplierEntity
        Supplier = DirectCast(item, SupplierEntity)
        If Supplier.IsNew = True Then
            'New Supplier
            AddSupplierMaterial(Supplier)
        End If

    End Sub

    ''' <summary>
    ''' This removes the selected link rows, not the materials, so it does the same work as
    ''' RemoveSupplier().
    ''' </summary>
    Public Sub RemoveMaterial()

        If GridView1.SelectedRowsCount = 0 Then Exit Sub

        If XtraMessageBox.Show(Me, "Are you sure you want to remove the selected Building Material(s)?", "Remove Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            RemoveSupplierMaterial()
        End If
    End Sub

    Private Sub RemoveSupplierMaterial()

        ' All selected rows are gathered before any removal, so the whole selection is read before
        ' RemoveEntity changes the list.
        Dim oRemove As New EntityCollection(Of SuppliermaterialEntity)

        For i As Integer = 0 To GridView1.SelectedRowsCount - 1
            oRemove.Add(DirectCast(GridView1.GetRow(GridView1.GetSelectedRows()(i)), SuppliermaterialEntity))
        Next

        For i As Integer = 0 To oRemove.Count - 1
            RemoveEntity(oRemove.Item(i))
        Next
    End Sub

    Public Sub RemoveSupplier()

        If GridView1.SelectedRowsCount = 0 Then Exit Sub

        If XtraMessageBox.Show(Me, "Are you sure you want to remove the selected Supplier(s)?", "Remove Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            RemoveSupplierMaterial()
        End If

    End Sub

    Private Sub RemoveSupplier(ByVal item As IEntity2)

        Dim Supplier As SupplierEntity
        Dim supplierMaterial As SuppliermaterialEntity
        Supplier = DirectCast(item, SupplierEntity)

        ' Only the first row that references the supplier is removed, and the loop ends at once
        ' after the change.
        For Each supplierMaterial In Entities
            If supplierMaterial.Supplier = Supplier.Supplierid Then
                Entities.Remove(supplierMaterial)
                Exit Sub
            End If
        Next


    End Sub

    Public Sub OpenSupplierMaterial()

        If GridView1.SelectedRowsCount = 0 Then
            Exit Sub
        End If

        ' Opens the focused link row in a modal dialog and waits for it to close.
        Dim frm As New dlgSupplierMaterial(DirectCast(GridView1.GetRow(GridView1.FocusedRowHandle), SuppliermaterialEntity))
        frm.ShowDialog()

    End Sub

    Private Sub OpenSupplierMaterial(ByVal item As IEntity2)

        ' Select Case on a constant True runs the first Case whose TypeOf test holds; any other
        ' entity type, or Nothing, matches no Case and is ignored.
        Const swithch As Boolean = True

        Select Case swithch

            Case TypeOf item Is SupplierEntity
                ShowSupplier(DirectCast(item, SupplierEntity))

            Case TypeOf item Is MaterialEntity
                ShowMaterial(DirectCast(item, MaterialEntity))

        End Select

    End Sub

    Public Sub OpenSupplier()

        If GridView1.SelectedRowsCount = 0 Then
            Exit Sub
        End If

        Dim supplierMaterial As SuppliermaterialEntity = DirectCast(GridView1.GetRow(GridView1.FocusedRowHandle), SuppliermaterialEntity)

        ' If the row has no related supplier loaded, the dispatch matches no Case.
        OpenSupplierMaterial(supplierMaterial.Supplier_)


    End Sub

    Private Sub ShowSupplier(ByVal item As SupplierEntity)

        Dim detailForm As New frmSupplier(item)
        detailForm.SaveClick = AddressOf AddSupplier
        detailForm.DeleteClick = AddressOf RemoveSupplier
        ' Me.NewSupplier is resolved to the overload that fits the delegate type of NewClick.
        detailForm.NewClick = AddressOf Me.NewSupplier
        detailForm.Text = "Supplier"

        ShowDetailForm(detailForm)

        detailForm.Show()

    End Sub

    Public Sub NewSupplier()

        ShowSupplier(New SupplierEntity)

    End Sub

    ''' <summary>
    ''' This overload ignores its argument, matching the Object form used for the material
    ''' callbacks.
    ''' </summary>
    Private Sub NewSupplier(ByVal value As Object)

        ShowSupplier(New SupplierEntity)

    End Sub

#End Region


#Region " Save- & RestoreLayout "


    Public Sub SaveLayout()
        MyBase.SaveLayout(LayoutName)
    End Sub

    Public Sub RestoreLayout()
        MyBase.RestoreLayout(LayoutName)
    End Sub

#End Region


    ''' <summary>
    ''' A click on an entity in the base list opens the focused link row instead of the entity that
    ''' was passed in.
    ''' </summary>
    Private Sub uiSupplierMaterialList_ShowEntity_Click(ByVal Entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles Me.ShowEntity_Click
        OpenSupplierMaterial()
    End Sub
End Class
