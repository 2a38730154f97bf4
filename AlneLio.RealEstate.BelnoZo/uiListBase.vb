' Provides a reusable DevExpress list control that shows an LLBLGen entity collection in a grid
' and turns grid actions into entity changes and events for a host. The Entities setter binds a
' collection to GridControl1 and routes its removals into RemoveTracker. RemoveEntity and
' DeleteEntities remove rows, which that tracker collects, and SaveAll puts those pending deletes
' plus each dirty entity into one unit of work, then resets with Clear. Creating or opening an
' entity raises ShowEntity_Click and calls the overridable ShowDetail hook, so derived lists
' supply the detail view. Export and layout methods act directly on the grid and its view.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports System.IO
Imports DevExpress.XtraEditors
Imports System.Drawing.Printing

Partial Public Class uiListBase
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Delegate Sub ShowEntity_ClickEventHandler(ByVal Entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
    Public Event ShowEntity_Click As ShowEntity_ClickEventHandler
    Public Delegate Sub ShowFormEventHandler(ByVal frm As Form)
    Public Event ShowForm As ShowFormEventHandler
    Public Delegate Sub Delete_ClickEventHandler(ByVal item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
    Public Event Delete_Click As Delete_ClickEventHandler
    Public Delegate Sub AddEntity_ClickEventHandler(ByVal item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
    Public Event AddEntity_Click As AddEntity_ClickEventHandler
    Public Delegate Sub RemoveEntity_ClickEventHandler(ByVal item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
    Public Event RemoveEntity_Click As RemoveEntity_ClickEventHandler
    Public Delegate Sub CellValue_ChangedEventHandler(ByVal item As DevExpress.XtraGrid.Columns.GridColumn)
    Public Event CellValue_Changed As CellValue_ChangedEventHandler
    ''' <summary>
    ''' Entities must be assigned before GetSelectedRows, NewEntity, AddEntity, RemoveEntity or
    ''' SaveAll run, because they dereference it without checking for Nothing.
    ''' </summary>
    Private WithEvents _Entities As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2

    ''' <summary>
    ''' Receives entities removed from the bound collection; SaveAll queues it for deletion and
    ''' Clear empties it only after a successful save.
    ''' </summary>
    Protected RemoveTracker As New EntityCollection
    ''' <summary>
    ''' Cancellation is enabled, but the DoWork and RunWorkerCompleted handlers below do nothing, so
    ''' running it has no effect.
    ''' </summary>
    Protected WithEvents SearchWorker As New System.ComponentModel.BackgroundWorker With {.WorkerSupportsCancellation = True}
    ''' <summary>
    ''' Collects the deletes and saves queued by SaveAll; Clear replaces it only after a save
    ''' succeeds, so after a failure it still holds what was queued.
    ''' </summary>
    Protected uow As New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2


    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Assigning a collection makes it editable, binds it to the grid and points its removal
    ''' tracker at RemoveTracker, so later Remove calls become pending deletes. Assigning Nothing
    ''' empties the grid.
    ''' </summary>
    Public Property Entities() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2
        Get
            Return _Entities
        End Get
        Set(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2)
            _Entities = value
            If _Entities IsNot Nothing Then
                ' The collection is made writable so both grid edits and the Add and Remove calls
                ' below are accepted.
                _Entities.IsReadOnly = False
                GridControl1.DataSource = _Entities
                ' From here on, Remove on the collection moves the entity into RemoveTracker,
                ' which is how RemoveEntity and DeleteEntities become pending deletes for SaveAll.
                _Entities.RemovedEntitiesTracker = RemoveTracker
            Else
                GridControl1.DataSource = Nothing
            End If
        End Set
    End Property

    ''' <summary>
    ''' Lets a derived list hand a form to the host through ShowForm instead of showing it itself.
    ''' </summary>
    Protected Sub ShowDetailForm(ByVal frm As Form)
        RaiseEvent ShowForm(frm)
    End Sub

    Public Overridable Sub Importing()

    End Sub

    ''' <summary>
    ''' Empty hook; derived lists override it to present the entity passed by NewEntity or
    ''' OpenEntity.
    ''' </summary>
    Protected Overridable Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)

    End Sub

    Public Overridable Sub Search()

    End Sub


    ''' <summary>
    ''' Returns an empty collection when no row is selected, so callers can test Count.
    ''' </summary>
    Public Function GetSelectedRows() As SD.LLBLGen.Pro.ORMSupportClasses.IEntityCollection2
        Dim i As Integer
        ' Uses the bound collection's factory so the result holds the same entity type; for
        ' example, three selected rows yield three entities in selection order.
        Dim SelectedRows As New EntityCollection(Entities.EntityFactoryToUse)
        For i = 0 To GridView1.SelectedRowsCount - 1
            SelectedRows.Add(GridView1.GetRow(GridView1.GetSelectedRows(i)))
        Next
        Return SelectedRows
    End Function

    Public Overridable Overloads Sub NewEntity()
        ' The new entity is created by the factory but is not added to Entities here; the event is
        ' raised before ShowDetail, the reverse of OpenEntity's order.
        Dim Entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2 = Entities.EntityFactoryToUse.Create
        RaiseEvent ShowEntity_Click(Entity)
        ShowDetail(Entity)
        Entity = Nothing
    End Sub

    Public Overridable Overloads Sub NewEntity(ByVal sender As Object)
        NewEntity()
    End Sub

    Overridable Sub OpenEntity()
        ' Continues only when at least one row is selected, but the entity opened is the one on
        ' the focused row.
        If GridView1.SelectedRowsCount = 0 Then Return
        Dim Entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2 = GridView1.GetRow(GridView1.FocusedRowHandle)
        ' GetRow gives Nothing when the focused handle has no data row, and then nothing is
        ' opened.
        If Entity Is Nothing Then Return
        ShowDetail(Entity)
        RaiseEvent ShowEntity_Click(Entity)
    End Sub

    Overridable Sub AddEntity(ByVal Entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        If Entity Is Nothing Then
            Return
        End If
        Dim item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2
        ' Duplicates are found by a linear scan using Object.Equals, so the entity's own Equals
        ' decides; a match returns early and raises no AddEntity_Click.
        For Each item In Entities
            If Object.Equals(item, Entity) Then Return
        Next
        Entities.Add(Entity)

        RaiseEvent AddEntity_Click(Entity)

    End Sub

    Overridable Sub RemoveEntity(ByVal Entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        If Entity Is Nothing Then
            Return
        End If
        ' Because of the tracker set in Entities, this removal becomes a pending delete; the event
        ' is raised whether or not the entity was in the collection.
        Entities.Remove(Entity)
        RaiseEvent RemoveEntity_Click(Entity)
    End Sub

    Overridable Sub DeleteEntities()
        If XtraMessageBox.Show("Are you sure you want to delete the selected item(s)?", "Delete Confirmation", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Try
                Dim i As Integer
                Dim SelectedRows As New EntityCollection
                ' Rows are gathered before any removal so that removing entities cannot shift the
                ' row handles still being read.
                For i = 0 To GridView1.SelectedRowsCount - 1
                    SelectedRows.Add(GridView1.GetRow(GridView1.GetSelectedRows(i)))
                Next
                For i = 0 To SelectedRows.Count - 1
                    ' Each entity goes through RemoveEntity, so it is tracked for deletion and
                    ' raises RemoveEntity_Click before Delete_Click.
                    RemoveEntity(SelectedRows.Item(i))
                    RaiseEvent Delete_Click(SelectedRows.Item(i))
                Next
                GridView1.ClearSelection()
                GridView1.DeleteSelectedRows()
                SelectedRows = Nothing
            Catch e As Exception
                XtraMessageBox.Show(e.ToString, "Deletion Error")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Drops pending deletes and starts a fresh unit of work, so the next SaveAll begins empty.
    ''' </summary>
    Protected Sub Clear()
        RemoveTracker.Clear()
        uow = New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2
    End Sub

    Public Overridable Sub SaveAll()
        If RemoveTracker.Count > 0 Then uow.AddCollectionForDelete(RemoveTracker)
        ' Skips the scan when nothing is dirty; otherwise every entity is checked, e.g. ten
        ' entities with two dirty queue two saves.
        If Entities.DirtyEntities.Count > 0 Then
            Dim Entity As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2
            For Each Entity In Entities
                If Entity.IsDirty Then
                    uow.AddForSave(Entity, Nothing, True)
                End If
            Next
            Entity = Nothing
        End If
        Try
            ' On failure the error is shown and Clear is skipped, so the tracker and unit of work
            ' keep their contents.
            Database.SaveUnitOfWork(uow)
            Clear()
        Catch e As Exception
            XtraMessageBox.Show(e.ToString, "Save Error")
        End Try
    End Sub


    ''' <summary>
    ''' Each export method follows the same pattern: a save dialog starting on the Desktop, filtered
    ''' to one extension, exporting the whole grid only on OK with a non-empty file name.
    ''' </summary>
    Public Sub ExportExcel()
        SaveFileDialog1.Title = "Save Exported Excel"
        SaveFileDialog1.Filter = "Excel files (*.xls)|*.xls"
        SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Cursor.Current = Cursors.WaitCursor
            If SaveFileDialog1.FileName <> "" Then GridControl1.ExportToXls(SaveFileDialog1.FileName)

        End If
    End Sub
    Public Sub ExportRTF()
        SaveFileDialog1.Title = "Save Exported RTF"
        SaveFileDialog1.Filter = "RTF files (*.rtf)|*.rtf"
        SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Cursor.Current = Cursors.WaitCursor
            If SaveFileDialog1.FileName <> "" Then GridControl1.ExportToRtf(SaveFileDialog1.FileName)
        End If
    End Sub
    Public Sub ExportPDF()
        SaveFileDialog1.Title = "Save Exported PDF"
        SaveFileDialog1.Filter = "PDF files (*.pdf)|*.pdf"
        SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Cursor.Current = Cursors.WaitCursor
            If SaveFileDialog1.FileName <> "" Then GridControl1.ExportToPdf(SaveFileDialog1.FileName)
        End If
    End Sub
    Public Sub ExportHTML()
        SaveFileDialog1.Title = "Save Exported HTML"
        SaveFileDialog1.Filter = "HTML files (*.html)|*.html"
        SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Cursor.Current = Cursors.WaitCursor
            If SaveFileDialog1.FileName <> "" Then GridControl1.ExportToHtml(SaveFileDialog1.FileName)
        End If
    End Sub
    Public Sub ExportMHT()
        SaveFileDialog1.Title = "Save Exported MHT"
        SaveFileDialog1.Filter = "MHT files (*.mht)|*.mht"
        SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Cursor.Current = Cursors.WaitCursor
            If SaveFileDialog1.FileName <> "" Then GridControl1.ExportToMht(SaveFileDialog1.FileName)
        End If
    End Sub

    Private Sub GridView1_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        ' Totals are recalculated on every edit before listeners are told which column changed.
        GridView1.UpdateTotalSummary()
        RaiseEvent CellValue_Changed(e.Column)
    End Sub

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        ' Double-clicking opens the focused row through OpenEntity, so derived overrides apply
        ' here too.
        OpenEntity()
    End Sub
    Public Sub SaveLayout(ByVal LayoutName As String)
        ' An empty name means no layout is saved or restored, so callers may pass empty to skip
        ' persistence.
        If LayoutName = "" Then Return
        InterfaceLayout.SaveLayout(LayoutName, GridView1)
    End Sub

    Public Sub RestoreLayout(ByVal LayoutName As String)
        If LayoutName = "" Then Return
        InterfaceLayout.RestoreLayout(LayoutName, GridView1)
    End Sub
    ''' <summary>
    ''' Empty, so a derived Search that starts SearchWorker must do its work elsewhere.
    ''' </summary>
    Private Sub SearchWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles SearchWorker.DoWork

    End Sub
    Private Sub SearchWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles SearchWorker.RunWorkerCompleted

    End Sub

End Class
