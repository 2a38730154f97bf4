' Shows an entity collection as cards and passes user actions to the host form as events carrying
' entities. Setting Entities binds the collection to the grid. Open, new, delete and the focus
' handler turn CardView1 row handles back into IEntity2 objects. SaveAll stores the whole bound
' collection through Database.SaveCollection.
Imports DevExpress.XtraEditors
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraGrid.Views.Base
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.HelperClasses

Public Class uiCardListBase

    Public Event Entity_Selected(ByVal Entity As IEntity2)
    Public Event New_Entity(ByVal Entity As IEntity2)
    Public Event GridRow_Updated(ByVal sender As Object, ByVal e As RowObjectEventArgs)
    Public Event FocusedRow_Changed(ByVal Entity As IEntity2)

    Private _Entities As IEntityCollection2
    Public Property Entities() As IEntityCollection2
        Get
            Return _Entities
        End Get
        Set(ByVal value As IEntityCollection2)
            _Entities = value
            ' Setting the collection also rebinds the grid, so the cards always show the current
            ' collection.
            Me.GridControl1.DataSource = _Entities
        End Set
    End Property

    Public Function GetSelectedRows() As IEntityCollection2

        ' Returns Nothing rather than an empty collection when nothing is selected, so callers
        ' must check for Nothing.
        If CardView1.SelectedRowsCount = 0 Then Return Nothing

        Dim mEntityCollection As New EntityCollection
        For i As Integer = 0 To CardView1.SelectedRowsCount - 1
            ' GetSelectedRows(i) yields a row handle, and GetRow maps that handle to its bound
            ' entity.
            mEntityCollection.Add(CType(CardView1.GetRow(CardView1.GetSelectedRows(i)), IEntity2))
        Next

        Return mEntityCollection
    End Function

    Public Overridable Sub NewEntity()
        ' The collection's own factory creates the entity, so its type matches the list. It is
        ' only raised to the host and is not added to Entities here.
        RaiseEvent New_Entity(Me.Entities.EntityFactoryToUse.Create)
    End Sub

    Public Overridable Sub OpenEntity()
        If CardView1.SelectedRowsCount = 0 Then Return
        ' Sends the focused row, which need not be the first selected row.
        RaiseEvent Entity_Selected(CardView1.GetRow(CardView1.FocusedRowHandle))
    End Sub

    Public Overridable Sub DeleteEntities()
        Dim mResult As DialogResult
        mResult = XtraMessageBox.Show( _
        "Are you sure you want to delete the selected rows?", _
        "Delete Confirmation", _
        MessageBoxButtons.YesNo)

        If mResult = Windows.Forms.DialogResult.Yes Then

            Dim i As Integer
            ' Selected entities are gathered before any removal, because removing rows changes the
            ' grid's row handles.
            Dim mEntityCollection As New EntityCollection
            For i = 0 To CardView1.SelectedRowsCount - 1
                mEntityCollection.Add(CType(CardView1.GetRow(CardView1.GetSelectedRows(i)), IEntity2))
            Next
            For i = 0 To mEntityCollection.Count - 1
                Entities.Remove(mEntityCollection(i))
            Next

        End If

    End Sub

    Public Overridable Sub SaveAll()
        Try
            Database.SaveCollection(Me.Entities)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GridView1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
        ' Converts the newly focused row handle to its entity before raising the event.
        RaiseEvent FocusedRow_Changed(CardView1.GetRow(e.FocusedRowHandle))
    End Sub

    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As RowObjectEventArgs)
        RaiseEvent GridRow_Updated(sender, e)
    End Sub

End Class
