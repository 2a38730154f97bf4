Imports SD.LLBLGen.Pro.ORMSupportClasses
Public Class uiPanelList
    Private _Entities As IEntityCollection2

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Property Entities() As IEntityCollection2
        Get
            Return _Entities
        End Get
        Set(ByVal value As IEntityCollection2)
            ' Assigning a collection also binds it as the grid's data source, so swapping the
            ' collection refreshes what the grid shows.
            _Entities = value
            GridControl1.DataSource = _Entities
        End Set
    End Property

    Public Event Entity_Selected(ByVal Entity As IEntity2)

    Public Sub NewDetail()
        ' Entities must be set first, because a blank entity is created through the collection's
        ' own factory.
        RaiseEvent Entity_Selected(Me.Entities.EntityFactoryToUse.Create())
    End Sub

    Public Sub OpenDetail()
        ' With nothing selected no event is raised; otherwise the focused row is sent, even if
        ' other rows are also selected.
        If GridView1.SelectedRowsCount = 0 Then Exit Sub
        RaiseEvent Entity_Selected(CType(GridView1.GetRow(GridView1.FocusedRowHandle), IEntity2))
    End Sub

    Public Sub DeleteDetails()
        Dim i As Integer
        Dim rows As New AlneLio.RealEstate.Data.HelperClasses.EntityCollection()
        For i = 0 To GridView1.SelectedRowsCount - 1
            rows.Add(CType(GridView1.GetRow(GridView1.GetSelectedRows()(i)), EntityBase2))
        Next

        Try
            ' Grid rows are removed only after the database delete succeeds; on failure the error
            ' is shown and the grid is left unchanged.
            Database.DeleteCollection(rows)
            GridView1.DeleteSelectedRows()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString(), "Deletion Error")
        End Try
    End Sub
    Private Sub GridView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        OpenDetail()
    End Sub
End Class
