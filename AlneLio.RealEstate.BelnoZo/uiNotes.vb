' Shows a collection of note entities as cards in a grid and lets the user open, create, print,
' delete and save them. Notes is the grid's data source, and actions work on the focused or
' selected card. Each opened note gets its own detail window, whose delete, new and save events
' feed back into Notes. The embedded note pad serves both printing and the grid's popup text
' editor: it is loaded from the focused note before use, and the popup's result is written back
' into that note.
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Public Class uiNotes

    ''' <summary>
    ''' Backing store and grid data source; it starts as an empty collection, so it is never
    ''' Nothing.
    ''' </summary>
    Private _Notes As New EntityCollection(Of NoteEntity)

    Public Event OpenNote_Click(ByVal frm As System.Windows.Forms.Form)
    Private frmNote As frmNote
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    Public Property Notes() As EntityCollection(Of NoteEntity)
        Get
            Return _Notes
        End Get
        Set(ByVal Value As EntityCollection(Of NoteEntity))
            ' Assigning Nothing gives an empty collection instead, and the grid is rebound in
            ' either case.
            If Value Is Nothing Then
                _Notes = New EntityCollection(Of NoteEntity)
            Else
                _Notes = Value
            End If
            Me.GridControl1.DataSource = _Notes
        End Set
    End Property
    Public Sub OpenNote()
        ' The guard checks the selection, but the row that opens is the focused one.
        If Me.CardView1.SelectedRowsCount = 0 Then Exit Sub
        ShowDetails(Me.CardView1.GetRow(Me.CardView1.FocusedRowHandle))
    End Sub
    Public Sub NewNote()
        ' An unsaved entity; it joins Notes only when its window raises Save_Clicked.
        Dim Note As New NoteEntity
        ShowDetails(Note)

    End Sub
    Private Sub ShowDetails(ByVal Note As NoteEntity)

        ' Each window is hooked as it opens, so every open note window stays handled.
        frmNote = New frmNote
        ' The field holds only the latest window, but handlers attached to earlier windows keep
        ' working.
        AddHandler frmNote.Delete_Clicked, AddressOf frmNote_Delete_Clicked
        AddHandler frmNote.New_Clicked, AddressOf frmNote_New_Clicked
        AddHandler frmNote.Save_Clicked, AddressOf frmNote_Save_Clicked
        ' Listeners receive the form before its NoteDetail is set.
        RaiseEvent OpenNote_Click(frmNote)
        frmNote.NoteDetail = Note
        frmNote.Show()
    End Sub
    Public Sub SaveAll()
        Try
            ' Errors are shown to the user, not rethrown, so callers cannot tell whether the save
            ' failed.
            Database.SaveCollection(Me.Notes)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString(), "Save Error")
        End Try
    End Sub
    ''' <summary>
    ''' Only removes the selected notes from Notes; unlike frmNote_Delete_Clicked, it makes no
    ''' database call here.
    ''' </summary>
    Public Sub Delete()
        If Me.CardView1.SelectedRowsCount = 0 Then Exit Sub
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Selected Note(s)?", "Delete Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then Exit Sub
        Dim Counter As Integer
        Dim ToDelete As New EntityCollection(Of NoteEntity)
        ' Entities are gathered first because removing them from the bound collection can shift
        ' the remaining row handles. For example, with rows 2 and 5 selected, removing row 2 first
        ' could move the other note to handle 4.
        For Counter = 0 To Me.CardView1.SelectedRowsCount - 1
            ToDelete.Add(Me.CardView1.GetRow(Me.CardView1.GetSelectedRows(Counter)))
        Next
        For Counter = 0 To ToDelete.Count - 1
            Me.Notes.Remove(ToDelete(Counter))
        Next
    End Sub
    Public Sub PrintNote()
        If Me.CardView1.SelectedRowsCount = 0 Then Exit Sub
        Dim CurrentROw As NoteEntity
        CurrentROw = Me.CardView1.GetRow(Me.CardView1.FocusedRowHandle)
        ' The pad is loaded with the focused note before printing (popup edits are already in the note).
        Me.UiNotePad1.NoteText = CurrentROw.Note
        Me.UiNotePad1.Print()
    End Sub
    Public Sub PrintPreviewNote()
        If Me.CardView1.SelectedRowsCount = 0 Then Exit Sub
        Dim CurrentROw As NoteEntity
        CurrentROw = Me.CardView1.GetRow(Me.CardView1.FocusedRowHandle)
        Me.UiNotePad1.NoteText = CurrentROw.Note
        Me.UiNotePad1.PrintPreview()
    End Sub
    Private Sub frmNote_Delete_Clicked(ByVal Document As NoteEntity)
        If Document Is Nothing Then Exit Sub
        Try
            ' Removed from the grid's collection before the database delete, so a failed delete
            ' still leaves it out of the grid.
            Me.Notes.Remove(Document)
            Database.DeleteEntity(Document)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString(), "Deletion Error")
        End Try


    End Sub

    ''' <summary>
    ''' Each New click in any detail window opens another new-note window.
    ''' </summary>
    Private Sub frmNote_New_Clicked(ByVal sender As Object)
        Me.NewNote()
    End Sub


    Private Sub frmNote_Save_Clicked(ByVal Document As NoteEntity)
        ' Adds the saved note only if no item in Notes equals it, so saving an already listed note
        ' again adds no duplicate.
        For Each TestNote As NoteEntity In Me.Notes
            If TestNote.Equals(Document) Then
                Exit Sub
            End If
        Next
        Me.Notes.Add(Document)
    End Sub


    Private Sub CardView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CardView1.DoubleClick
        Me.OpenNote()
    End Sub

    ''' <summary>
    ''' The pad is filled from the focused note when the popup opens.
    ''' </summary>
    Private Sub RepositoryNoteText_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles RepositoryNoteText.QueryPopUp
        Dim CurrentROw As NoteEntity
        CurrentROw = Me.CardView1.GetRow(Me.CardView1.FocusedRowHandle)
        Me.UiNotePad1.NoteText = CurrentROw.Note
    End Sub


    Private Sub RepositoryNoteText_QueryResultValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles RepositoryNoteText.QueryResultValue
        Dim CurrentROw As NoteEntity
        CurrentROw = Me.CardView1.GetRow(Me.CardView1.FocusedRowHandle)
        ' The popup's result goes straight into the focused note's Note field.
        CurrentROw.Note = Me.UiNotePad1.NoteText

    End Sub
End Class
