' Lets the user pick repair or cost estimates of an area from a grid. Either setter loads the
' matching estimates onto the area through AreaBuilder and binds them to the grid, so one must be
' assigned before showing the dialog. Choosing Select or double-clicking returns OK, after which
' the caller reads the selection.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.Builder
Public Class dlgAreaEstimateSelection

    ''' <summary>
    ''' Shared by both setters, so whichever was assigned last decides what the grid shows.
    ''' </summary>
    Private Estimates As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2
    Private Area As AreaEntity

    Public Property AreaRepairEstimates() As AreaEntity
        Get
            Return Area
        End Get
        Set(ByVal Value As AreaEntity)
            Area = Value
            AreaBuilder.GetAreaRepairEstimate(Area)
            Estimates = Area.Arearepairestimate_
            GridControl1.DataSource = Estimates
        End Set
    End Property

    Public Property AreaCostEstimates() As AreaEntity
        Get
            Return Area
        End Get
        Set(ByVal Value As AreaEntity)
            Area = Value
            AreaBuilder.GetAreaCostEstimate(Area)
            Estimates = Area.Areacostestimate_
            GridControl1.DataSource = Estimates
        End Set
    End Property

    Public ReadOnly Property SelectedEstimates() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2
        Get
            Dim Index As Integer
            Dim Est As New EntityCollection
            ' Each selected row handle is mapped back to its entity; no selection yields an empty
            ' collection.
            For Index = 0 To GridView1.SelectedRowsCount - 1
                Est.Add(GridView1.GetRow(GridView1.GetSelectedRows()(Index)))
            Next

            Return Est
        End Get
    End Property

    Public ReadOnly Property SelectedEstimate() As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2
        Get
            If GridView1.SelectedRowsCount = 0 Then Return Nothing
            ' Reports the focused row, so with several rows selected only that one is returned.
            Return GridView1.GetRow(GridView1.FocusedRowHandle)
        End Get
    End Property

    Private Sub SelectItem()
        ' Setting DialogResult closes a modal dialog with OK; itmClose closes without it.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub itmClose_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Me.Close()
    End Sub

    Private Sub itmSelect_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSelect.ItemClick
        SelectItem()
    End Sub

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        SelectItem()
    End Sub
End Class
