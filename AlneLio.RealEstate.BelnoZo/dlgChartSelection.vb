' Dialog that passes the given entity collection to Database.GetCollection, binds it to a grid,
' and lets the caller read the focused row or all selected rows once Select sets DialogResult to
' OK.
Imports AlneLio.RealEstate.Data
Imports SD.LLBLGen.Pro.ORMSupportClasses
Public Class dlgChartSelection

  Dim Charts As IEntityCollection2

  Public Sub New(ByVal items As IEntityCollection2)
    ' This call is required by the Windows Form Designer.
    InitializeComponent()
    Charts = items
    ' The caller's own collection goes through Database.GetCollection before binding, so the grid
    ' shows that same instance.
    Database.GetCollection(Charts)
    Me.GridControl1.DataSource = Charts
  End Sub
  Public ReadOnly Property SelectedChart() As IEntity2
    Get
      If GridView1.SelectedRowsCount = 0 Then
        Return Nothing
      End If
      ' Returns the focused row, which can differ from the selected rows when several are
      ' selected.
      Return CType(Me.GridView1.GetRow(Me.GridView1.FocusedRowHandle()), IEntity2)
    End Get
  End Property
  Public ReadOnly Property SelectedCharts() As IEntityCollection2
    Get
      If GridView1.SelectedRowsCount = 0 Then
        Return Nothing
      End If
      Dim rows() As Integer = GridView1.GetSelectedRows()

      ' The result is built with the source collection's factory so it holds the same entity type.
      Dim results As New Data.HelperClasses.EntityCollection(Charts.EntityFactoryToUse)
      For Each i As Integer In rows
        results.Add(CType(Me.GridView1.GetRow(i), EntityBase2))
      Next
      Return results
    End Get
  End Property

  Private Sub itmClose_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
    Close()
  End Sub

  Private Sub itmSelect_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSelect.ItemClick
    ' On a modally shown form, setting DialogResult closes it and reports OK to the caller, while
    ' Close alone yields Cancel.
    Me.DialogResult = Windows.Forms.DialogResult.OK
  End Sub
End Class
