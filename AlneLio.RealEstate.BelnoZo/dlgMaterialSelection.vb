' Dialog that loads the full material collection into a grid when it opens and lets the user pick
' rows, accepting with the Select item or a double-click. Callers read the choice through the
' selection properties, which query the grid's current selection each time they are read.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

Public Class dlgMaterialSelection
    Dim Materials As New EntityCollection(Of MaterialEntity)
    Dim Material As New MaterialEntity

    Public ReadOnly Property MaterialName() As String
        Get
            ' With no selection, the name comes from the blank Material field created with the
            ' form.
            If SelectedMaterial Is Nothing Then Return Material.Name
            Return SelectedMaterial.Name
        End Get
    End Property

    Public ReadOnly Property SelectedMaterial() As MaterialEntity
        Get
            If GridView1.SelectedRowsCount = 0 Then Return Nothing
            ' Returns the focused row, which may differ from the selected rows when several are
            ' selected.
            Return GridView1.GetRow(GridView1.FocusedRowHandle)
        End Get
    End Property

    Public ReadOnly Property SelectedMaterials() As EntityCollection(Of MaterialEntity)
        Get
            If GridView1.SelectedRowsCount = 0 Then Return Nothing
            Dim retVal As New EntityCollection(Of MaterialEntity)
            For lcv As Integer = 0 To GridView1.SelectedRowsCount - 1
                ' GetSelectedRows yields row handles, and each is mapped back to its entity.
                retVal.Add(GridView1.GetRow(GridView1.GetSelectedRows(lcv)))
            Next
            Return retVal
        End Get
    End Property

    Private Sub dlgMaterialSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Database.GetCollection(Materials)
        GridControl1.DataSource = Materials
    End Sub


    Private Sub itmClose_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Me.Close()
    End Sub

    Private Sub itmSelect_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSelect.ItemClick
        ' Setting DialogResult closes a modal dialog with OK, whereas itmClose's plain Close
        ' reports Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
