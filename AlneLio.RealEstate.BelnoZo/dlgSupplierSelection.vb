Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

''' <summary>
''' Pick list of all suppliers; the selected rows are offered for a material.
''' </summary>
Public Class dlgSupplierSelection
    Dim Suppliers As New EntityCollection(Of SupplierEntity)

    Public ReadOnly Property SelectedSuppliers() As EntityCollection(Of SupplierEntity)
        Get
            ' An empty collection when nothing is selected, so callers can loop over it directly.
            Dim retVal As New EntityCollection(Of SupplierEntity)
            For lcv As Integer = 0 To GridView1.SelectedRowsCount - 1
                retVal.Add(GridView1.GetRow(GridView1.GetSelectedRows(lcv)))
            Next
            Return retVal
        End Get
    End Property

    Private Sub dlgSupplierSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Database.GetCollection(Suppliers)
        GridControl1.DataSource = Suppliers
    End Sub

    Private Sub itmClose_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Me.Close()
    End Sub

    Private Sub itmSelect_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSelect.ItemClick
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
