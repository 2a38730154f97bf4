' Lists the repair materials of one repair in GridView1 and lets the user add, remove and edit
' them. Rows are RepairmaterialEntity objects kept in the inherited Entities collection, which the
' constructor creates before anything else uses it. Materials chosen in a selection dialog, or
' saved as new in a material form, become new repair material rows linked to that material.
' Whenever the material cost may have changed, TotalMaterialCost_Changed is raised with the grid's
' summary value for the Materialcost column.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses

Public Class uiRepairMateriaList

    Private Const LayoutName As String = "RepairMaterialListLayout"

    ''' <summary>
    ''' The value sent is the Materialcost column summary, converted with CDec.
    ''' </summary>
    Public Event TotalMaterialCost_Changed(ByVal value As Decimal)

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        'always create the Entities
        Entities = New Data.HelperClasses.EntityCollection(Of RepairmaterialEntity)
        GridView1.OptionsView.ColumnAutoWidth = True
    End Sub

    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        OpenRepairMaterial()
    End Sub

    ''' <summary>
    ''' Uses GoTo skip to move to the next selected material when one with the same Materialid is
    ''' already listed, so each material appears at most once.
    ''' </summary>
    Public Sub AddMaterial()
        Dim sf As New dlgMaterialSelection
        If sf.ShowDialog = DialogResult.OK Then
            For Each item As MaterialEntity In sf.SelectedMaterials
                'check if material is already in the list
                For Each rm As RepairmaterialEntity In Entities
                    If rm.Material = item.Materialid Then GoTo skip
                Next
                AddRepairMaterial(item)
skip:
            Next
        End If
        sf.Dispose()
    End Sub

    ''' <summary>
    ''' Save callback for the material form: only a material that was new when saved gets a repair
    ''' material row, so saving an existing material adds nothing.
    ''' </summary>
    Private Sub AddMaterial(ByVal item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        Dim Material As MaterialEntity = CType(item, MaterialEntity)
        If Material.IsNew Then
            AddRepairMaterial(Material)
        End If
    End Sub

    ''' <summary>
    ''' The new row is added both to the material's Repairmaterial collection and to Entities, which
    ''' links it to the material and shows it in the grid.
    ''' </summary>
    Private Sub AddRepairMaterial(ByVal item As MaterialEntity)
        Dim newRepairMaterial As RepairmaterialEntity

        newRepairMaterial = New RepairmaterialEntity
        item.Repairmaterial.Add(newRepairMaterial)
        Entities.Add(newRepairMaterial)

        newRepairMaterial.Updatetimestamp = Date.Now()
        newRepairMaterial.Createuser = CurrentUser.GetCurrentUser.UserID
        newRepairMaterial.Updateuser = CurrentUser.GetCurrentUser.UserID
        item = Nothing

    End Sub

    ''' <summary>
    ''' Only acts when rows are selected and the user confirms.
    ''' </summary>
    Public Sub RemoveMaterial()
        If GridView1.SelectedRowsCount = 0 Then
            Exit Sub
        End If
        If DevExpress.XtraEditors.XtraMessageBox.Show(Me, "Are you sure you want to remove the selected Material(s)?", "Remove Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            'the list displays repair materials, not materials
            Dim deleteitems As New Data.HelperClasses.EntityCollection(Of RepairmaterialEntity)
            ' The selected rows are gathered first, so removing entities cannot shift the
            ' selection being read.
            For i As Integer = 0 To GridView1.SelectedRowsCount - 1
                deleteitems.Add(CType(GridView1.GetRow(GridView1.GetSelectedRows(i)), RepairmaterialEntity))
            Next
            For i As Integer = 0 To deleteitems.Count - 1
                RemoveEntity(deleteitems(i))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Delete callback for the material form: removes the first row for that material. It exits
    ''' right after the removal, so the For Each never continues over the changed collection.
    ''' </summary>
    Private Sub RemoveMaterial(ByVal item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        Dim Material As MaterialEntity = CType(item, MaterialEntity)
        Dim rm As RepairmaterialEntity
        For Each rm In Entities
            If rm.Material = Material.Materialid Then
                Entities.Remove(rm)
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' Works on the focused row, which can differ from the selected rows. The total is raised only
    ''' when the dialog left Materialcost different from its database value.
    ''' </summary>
    Public Sub OpenRepairMaterial()
        If GridView1.SelectedRowsCount = 0 Then
            Exit Sub
        End If
        Dim Repairmaterial As dlgRepairMaterial
        Dim rm As RepairmaterialEntity = CType(GridView1.GetRow(GridView1.FocusedRowHandle), RepairmaterialEntity)
        If rm Is Nothing Then Exit Sub
        Repairmaterial = New dlgRepairMaterial(rm)
        Repairmaterial.ShowDialog()
        If rm.Fields("Materialcost").DbValue <> rm.Fields("Materialcost").CurrentValue Then
            RaiseEvent TotalMaterialCost_Changed(CDec(GridView1.Columns.ColumnByFieldName("Materialcost").SummaryItem.SummaryValue))
        End If
        Repairmaterial.Dispose()
        Repairmaterial = Nothing
    End Sub

    Public Sub OpenMaterial()
        If GridView1.SelectedRowsCount = 0 Then
            Exit Sub
        End If
        Dim rm As RepairmaterialEntity = CType(GridView1.GetRow(GridView1.FocusedRowHandle), RepairmaterialEntity)
        If rm Is Nothing Then Exit Sub
        ShowMaterial(rm.Material_)
    End Sub


    ''' <summary>
    ''' Wires the form's save, delete and new actions back to this list, then shows the form without
    ''' blocking.
    ''' </summary>
    Private Sub ShowMaterial(ByVal item As MaterialEntity)
        Dim mat As frmMaterial = New frmMaterial(item)
        mat.SaveClick = AddressOf AddMaterial
        mat.DeleteClick = AddressOf RemoveMaterial
        mat.NewClick = AddressOf NewMaterial
        mat.Text = "Building Material"
        ShowDetailForm(mat)
        mat.Show()
    End Sub

    Public Sub NewMaterial()
        ShowMaterial(New MaterialEntity)
    End Sub

    ''' <summary>
    ''' Takes an ignored argument so it can serve as the form's NewClick callback.
    ''' </summary>
    Public Sub NewMaterial(ByVal value As Object)
        ShowMaterial(New MaterialEntity)
    End Sub

    Public Overloads Sub SaveLayout()
        SaveLayout(LayoutName)
    End Sub

    Public Overloads Sub RestoreLayout()
        RestoreLayout(LayoutName)
    End Sub

    Public Sub UpdateMaterialTotal()
        RaiseEvent TotalMaterialCost_Changed(CDec(GridView1.Columns.ColumnByFieldName("Materialcost").SummaryItem.SummaryValue))
    End Sub

    ''' <summary>
    ''' Only an edit in the Materialcost column changes the total, so other columns raise nothing.
    ''' </summary>
    Private Sub uiRepairMateriaList_CellValue_Changed(ByVal item As DevExpress.XtraGrid.Columns.GridColumn) Handles Me.CellValue_Changed

        If item.Equals(Me.GridView1.Columns.ColumnByFieldName("Materialcost")) Then
            RaiseEvent TotalMaterialCost_Changed(CDec(GridView1.Columns.ColumnByFieldName("Materialcost").SummaryItem.SummaryValue))
        End If
    End Sub

End Class
