' Lists comparable property entities in a grid, opens one in a detail form, reloads the list from
' a search dialog's filter and adds imported records. Grid selection drives both
' SelectedComparables and row deletion. The detail form's new, save and delete buttons are wired
' to this list's NewEntity, AddEntity and RemoveEntity, so both imported and edited entities go
' through AddEntity.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.Builder

Public Class uiComparableList

    ReadOnly Property SelectedComparables() As EntityCollection(Of ComparablepropertyEntity)
        Get
            ' Returns Nothing, not an empty collection, when nothing is selected, so callers must
            ' check for Nothing.
            If GridView1.SelectedRowsCount = 0 Then
                Return Nothing
            End If
            Dim result As EntityCollection(Of ComparablepropertyEntity)
            result = New EntityCollection(Of ComparablepropertyEntity)
            ' Each selected row handle is mapped back to the entity bound to that row.
            For index As Integer = 0 To GridView1.SelectedRowsCount - 1
                result.Add(GridView1.GetRow(GridView1.GetSelectedRows()(index)))
            Next
            Return result
        End Get
    End Property

    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        Dim comparable As ComparablepropertyEntity

        comparable = value
        If comparable Is Nothing Then
            Return
        End If
        Dim frm As frmComparable = New frmComparable(comparable)
        Dim fc As frmContainer = New frmContainer(frm)
        frm.NewClick = AddressOf NewEntity
        frm.SaveClick = AddressOf AddEntity
        frm.DeleteClick = AddressOf RemoveEntity
        ' Closing from the detail form closes its container window too.
        frm.CloseClick = AddressOf fc.CloseForm
        ' A blank address falls back to the generic caption "Comparable".
        If comparable.Address = "" Then
            fc.Text = "Comparable"
        Else
            fc.Text = comparable.Address
        End If
        Me.ShowDetailForm(frm)
        frm.Show()

        fc.Show()
    End Sub

    Public Overrides Sub Search()
        Dim frm As dlgComparableSearch
        frm = New dlgComparableSearch()
        ' Entities is replaced only on OK, so cancelling keeps the current list.
        If frm.ShowDialog = DialogResult.OK Then
            Entities = ComparableBuilder.FilterCollection(frm.City, frm.County, _
                                                          frm.Zip, frm.Area, frm.PropertyType, _
                                                           frm.Beds, frm.Baths, _
                                                          frm.FromSquareFeet, frm.ToSquareFeet, _
                                                          frm.FromSalesPrice, frm.ToSalesPrice, _
                                                          frm.FromSalesDate, frm.ToSalesDate)
        End If
        ' The dialog is disposed however it was closed.
        frm.Dispose()
        frm = Nothing
    End Sub

    Public Sub RemoveSelected()
        ' Remove all selected entities from the storage.
        GridView1.DeleteSelectedRows()
    End Sub

    Public Overrides Sub Importing()
        Dim import As ComparableImportBuilder
        Dim comparable As ComparablepropertyEntity

        import = New ComparableImportBuilder
        import.Importing()
        ' Each imported entity goes through AddEntity, the same method the detail form's save
        ' button calls.
        If import.ImportedEntities.Count > 0 Then
            For Each comparable In import.ImportedEntities
                Me.AddEntity(comparable)
            Next
            comparable = Nothing
        End If
        import = Nothing
    End Sub

End Class
