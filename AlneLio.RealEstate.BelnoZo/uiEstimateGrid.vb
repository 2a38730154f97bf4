' Wraps a DevExpress grid that shows a bound collection of LLBLGen entities and lets the user
' pick, delete and save estimate rows. Setting Estimates binds the collection to the grid, so it
' must be set before deletes or saves act on anything. Deletion raises DeleteEstimate_Clicked for
' each selected entity before removing it from the collection. SaveAll pushes pending grid edits
' into the entities, then hands the whole collection to Database.SaveCollection.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Public Class uiEstimateGrid
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Public ReadOnly Property SelectedEstimate() As IEntity2
        Get
            If Me.GridView1.SelectedRowsCount = 0 Then
                Return Nothing
            End If
            ' Returns the focused row, which need not be one of the selected rows; it only checks
            ' that some row is selected.
            Return CType(Me.GridView1.GetRow(GridView1.FocusedRowHandle), IEntity2)
        End Get
    End Property
    Public ReadOnly Property SelectedEstimates() As IEntityCollection2
        Get
            If Me.GridView1.SelectedRowsCount = 0 Then
                Return Nothing
            End If
            Dim Row As Integer
            ' Builds a new collection, so adding to it leaves the bound Estimates untouched.
            Dim entities As New EntityCollection
            For Row = 0 To Me.GridView1.SelectedRowsCount - 1
                entities.Add(CType(Me.GridView1.GetRow(Me.GridView1.GetSelectedRows()(Row)), EntityBase2))
            Next
            Return entities
        End Get
    End Property
    Private _Estimates As IEntityCollection2

    Public Event DeleteEstimate_Clicked(ByVal item As IEntity2)
    Public Event AddEstimate_Clicked(ByVal item As IEntity2)

    Public Property Estimates() As IEntityCollection2
        Get
            Return _Estimates
        End Get
        Set(ByVal Value As IEntityCollection2)
            _Estimates = Value
            Me.GridControl1.DataSource = _Estimates
        End Set
    End Property
    Public Overridable Sub DeleteEstimates()

        If DevExpress.XtraEditors.XtraMessageBox.Show("Are you sure you want to delete the selected row(s)?", "Delete Confirmation", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Dim Row As Integer
            ' Selected entities are gathered before any removal, because removing from the bound
            ' collection changes which rows the handles point to.
            Dim selectedRows() As Integer = Me.GridView1.GetSelectedRows()
            Dim selectedItems As New System.Collections.Generic.List(Of IEntity2)
            For Row = 0 To selectedRows.Length - 1
                selectedItems.Add(CType(Me.GridView1.GetRow(selectedRows(Row)), IEntity2))
            Next
            For Each item As IEntity2 In selectedItems
                ' Handlers receive each entity while it is still in Estimates.
                RaiseEvent DeleteEstimate_Clicked(item)
                Me.Estimates.Remove(item)
            Next
            Me.GridView1.ClearSelection()
            Me.GridView1.DeleteSelectedRows()
        End If
    End Sub
    Public Overridable Sub SaveAll()
        Try
            ' Commits in-progress cell edits first so the saved collection includes them.
            Me.GridView1.UpdateCurrentRow()
            Me.GridView1.CloseEditor()

            Database.SaveCollection(Me.Estimates)
        Catch ex As Exception
            ' Failures are shown with the full exception text and not rethrown.
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString(), "Save Error")
        End Try
    End Sub
End Class
