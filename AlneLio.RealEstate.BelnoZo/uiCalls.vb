' A user control that shows a collection of call log entities as cards, opens each one in its own
' call window, and prints the focused call's text through an embedded note pad. Setting Calls
' binds the grid. Each window reports delete, new and save back through handlers hooked when it
' opens, and OpenNote_Click hands the window to the host before it is shown. SaveAll passes the
' whole collection to Database.SaveCollection.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.RelationClasses

Public Class uiCalls

    ''' <summary>
    ''' The most recently opened call window; ShowDetails hooks each window's Delete, New and Save
    ''' events as it opens, so every open call window reaches this panel.
    ''' </summary>
    Private frm As frmCall
    Event OpenNote_Click(ByVal frm As Form)

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private _Calls As EntityCollection(Of CalllogEntity)
    ''' <summary>
    ''' Setting this also binds the grid to the same collection, so cards and entities are one list.
    ''' Reading it before it is set returns Nothing.
    ''' </summary>
    Public Property Calls() As EntityCollection(Of CalllogEntity)
        Get
            Return _Calls

        End Get
        Set(ByVal value As EntityCollection(Of CalllogEntity))
            _Calls = value
            GridControl1.DataSource = _Calls

        End Set
    End Property

    Public Sub OpenCall()
        ' Only the focused card opens, even when several cards are selected.
        If CardView1.SelectedRowsCount = 0 Then Return
        ShowDetails(CardView1.GetRow(CardView1.FocusedRowHandle))

    End Sub

    Public Sub NewCall()
        ' The new entity joins Calls only when its window raises Save_Clicked while IsNew is still
        ' true.
        Dim NewCalllog As New CalllogEntity()
        ShowDetails(NewCalllog)
    End Sub
    Private Sub ShowDetails(ByVal Calllog As CalllogEntity)
        frm = New frmCall()
        AddHandler frm.Delete_Clicked, AddressOf frmNote_Delete_Clicked
        AddHandler frm.New_Clicked, AddressOf frmNote_New_Clicked
        AddHandler frm.Save_Clicked, AddressOf frmNote_Save_Clicked
        frm.CallDetail = Calllog
        ' This is raised before Show, so the host receives the window before it appears.
        RaiseEvent OpenNote_Click(frm)
        frm.Show()

    End Sub
    Public Sub SaveAll()
        Try
            Database.SaveCollection(Calls)

        Catch ex As Exception
            ' Save failures are shown as the full exception text rather than passed to the caller.
            XtraMessageBox.Show(ex.ToString(), "Save Error")

        End Try


    End Sub

    Public Sub Delete()
        If CardView1.SelectedRowsCount = 0 Then Return

        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Selected Call(s)?", "Delete Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then Return
        Dim CallsToDelete As New EntityCollection(Of CalllogEntity)
        Dim I As Integer = 0
        ' The rows are copied out first because removing from the bound collection while reading
        ' selected row handles would shift those handles.
        For I = 0 To CardView1.SelectedRowsCount - 1
            CallsToDelete.Add(CardView1.GetRow(CardView1.GetSelectedRows(I)))
        Next

        For I = 0 To CallsToDelete.Count - 1
            ' This removes the entities from the in-memory collection only.
            Calls.Remove(CallsToDelete(I))
        Next

    End Sub

    Public Sub PrintNote()
        If CardView1.SelectedRowsCount = 0 Then Return
        Dim SelectedNote As CalllogEntity = CardView1.GetRow(CardView1.FocusedRowHandle)

        ' Loads the pad with the focused card before printing (popup edits are already in the card).
        UiNotePad1.NoteText = SelectedNote.Call
        UiNotePad1.Print()


    End Sub
    Public Sub PrintPreviewNote()
        If CardView1.SelectedRowsCount = 0 Then Return

        Dim SelectedNote As CalllogEntity = CardView1.GetRow(CardView1.FocusedRowHandle)

        UiNotePad1.NoteText = SelectedNote.Call
        UiNotePad1.PrintPreview()

    End Sub


    Private Sub frmNote_Delete_Clicked(ByVal Document As CalllogEntity)
        If Not Document Is Nothing Then
            Try
                ' The entity leaves the list before the database delete, so if DeleteEntity
                ' throws, the entity stays out of the list and the error is shown.
                Me.Calls.Remove(Document)
                Database.DeleteEntity(Document)

            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString(), "Deletion Error")

            End Try


        End If

    End Sub

    Private Sub frmNote_New_Clicked(ByVal sender As Object)
        Me.NewCall()

    End Sub

    Private Sub frmNote_Save_Clicked(ByVal Document As CalllogEntity)
        ' Only new entities are added, so saving an existing call again adds no duplicate.
        If Document.IsNew Then Me.Calls.Add(Document)

    End Sub

    Private Sub CardView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CardView1.DoubleClick
        OpenCall()

    End Sub

    Private Sub RepositoryNoteText_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles RepositoryNoteText.QueryPopUp
        Dim SelectedNote As CalllogEntity = CardView1.GetRow(CardView1.FocusedRowHandle)
        ' This fills the pad from the focused card when the popup opens. QueryResultValue writes
        ' the pad's text back to that card when the popup closes.
        UiNotePad1.NoteText = SelectedNote.Call

    End Sub

    Private Sub RepositoryNoteText_QueryResultValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles RepositoryNoteText.QueryResultValue
        Dim SelectedNote As CalllogEntity = CardView1.GetRow(CardView1.FocusedRowHandle)
        SelectedNote.Call = UiNotePad1.NoteText

    End Sub

End Class
