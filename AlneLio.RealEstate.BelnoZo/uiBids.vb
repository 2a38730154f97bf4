' Shows a collection of repair bids in a card view and lets the user attach files to it, export a
' bid's document, open it and delete bids. The RepairBids setter replaces the shared Bids
' collection and rebinds the grid to it. SaveAs and OpenFile both go through SaveFile, which gets
' a path from SaveLocation and passes the focused bid's document to Document.OpenFile; OpenFile
' then launches that path. DeleteSelected removes the selected bids through Database before
' removing them from the view. A popup editor copies the focused row's description into a notepad
' control and back.
Imports DevExpress.XtraEditors
Imports DevExpress.Xtraeditors.Controls

Imports AlneLio.RealEstate.Data.Helperclasses
Imports AlneLio.RealEstate.Data.Entityclasses
Public Class uiBids
    Inherits DevExpress.XtraEditors.XtraUserControl
    ''' <summary>
    ''' Shared by the property, NewFile and the grid binding.
    ''' </summary>
    Protected Bids As New EntityCollection(Of RepairbidEntity)
    Private WithEvents SaveDialog As New SaveFileDialog

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Property RepairBids() As EntityCollection(Of RepairbidEntity)
        Get
            Return Bids
        End Get
        Set(ByVal Value As EntityCollection(Of RepairbidEntity))
            Bids = Value
            ' The grid is pointed at the new collection so it shows the replacement, not the old
            ' one.
            GridControl1.DataSource = Bids
        End Set
    End Property

    Sub NewFile()

        OpenFileDialog1.Title = "Attach File"
        OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If System.IO.File.Exists(OpenFileDialog1.FileName) Then
                If OpenFileDialog1.FileName = "" Then Exit Sub
                Cursor.Current = Cursors.Default
                Dim File As New RepairbidEntity
                Dim Doc As New DocumentEntity
                ' FileInfo is used only for the creation time of the chosen file.
                Dim Info As New IO.FileInfo(OpenFileDialog1.FileName)
                File.Document = Doc
                Doc.Filetype = IO.Path.GetExtension(OpenFileDialog1.FileName)
                Doc.Datecreated = Info.CreationTime
                ' The file's contents are read into the document through Document.ConvertToByte.
                Doc.File = Document.ConvertToByte(OpenFileDialog1.FileName)
                Bids.Add(File)

                Cursor.Current = Cursors.Default
            End If
        End If
    End Sub

    Private Function SaveLocation(ByVal File As RepairbidEntity) As String

        ' A bid without a loaded document gets one from DocumentBuilder first, since its Filetype
        ' is read below.
        If File.Document Is Nothing Then
            AlneLio.RealEstate.Data.Builder.DocumentBuilder.GetDocument(File)
        End If
        ' The suggested name joins Name and Repairname with a space, and the default extension
        ' comes from the stored file type.
        SaveDialog.FileName = File.Name & " " & File.Repairname
        SaveDialog.DefaultExt = File.Document.Filetype
        SaveDialog.Title = "Save Selected File"
        SaveDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

        If SaveDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Cursor.Current = Cursors.WaitCursor
            ' An empty string tells callers the user cancelled.
            If SaveDialog.FileName <> "" Then Return SaveDialog.FileName
            Return ""
        Else
            Return ""
        End If
    End Function

    Private Function SaveFile() As String
        ' returns the full path to the opened file

        If CardView1.SelectedRowsCount = 0 Then Return ""

        ' Only the focused row is exported; the selection count just guards that something is
        ' selected.
        Dim File As RepairbidEntity = CardView1.GetRow(CardView1.FocusedRowHandle)

        Try
            Dim Location As String = SaveLocation(File)
            If Location = "" Then Return ""
            Cursor.Current = Cursors.WaitCursor
            ' Any failure while loading or writing shows the full exception text and returns an
            ' empty path.
            Document.OpenFile(Location, File.Document)
            Return Location
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "File Open Error")
            Return ""
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Function

    Sub SaveAs()

        ' The returned path is ignored, so this exports without launching.
        SaveFile()

    End Sub

    Sub OpenFile()
        Try
            Dim Path As String = SaveFile()
            If Path = "" Then Exit Sub
            Cursor.Current = Cursors.WaitCursor
            ' The shell opens the written file with its associated program.
            System.Diagnostics.Process.Start(Path)

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "File Open Error")
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub
    Sub DeleteSelected()

        If CardView1.SelectedRowsCount = 0 Then Exit Sub
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Selected Bid(s)?", "Delete Confirm", MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub

        Dim x As Integer
        Dim Deleted As New EntityCollection(Of RepairbidEntity)

        ' Every selected row is gathered by handle before anything is removed.
        For x = 0 To CardView1.SelectedRowsCount - 1
            Deleted.Add(CardView1.GetRow(CardView1.GetSelectedRows(x)))
        Next

        Try

            ' The database delete runs first; if it throws, the rows stay in the view.
            Database.DeleteCollection(Deleted)
            CardView1.DeleteSelectedRows()

        Catch ex As Exception

            XtraMessageBox.Show(ex.ToString, "Deletion Error")

        End Try

    End Sub

    Private Sub CardView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CardView1.DoubleClick
        ' Double-clicking a card opens the focused bid's document.
        If CardView1.SelectedRowsCount > 0 Then OpenFile()

    End Sub

    ''' <summary>
    ''' Before the popup opens, the notepad is filled with the focused row's description.
    ''' </summary>
    Private Sub RepositoryItemPopupContainerEdit1_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles RepositoryItemPopupContainerEdit1.QueryPopUp

        Dim Row As FileEntity = CardView1.GetRow(CardView1.FocusedRowHandle)
        UiNotePad1.NoteText = Row.Description

    End Sub

    ''' <summary>
    ''' When the popup closes, the notepad text is written back to the focused row.
    ''' </summary>
    Private Sub RepositoryItemPopupContainerEdit1_QueryResultValue(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.QueryResultValueEventArgs) Handles RepositoryItemPopupContainerEdit1.QueryResultValue

        Dim Row As FileEntity = CardView1.GetRow(CardView1.FocusedRowHandle)
        Row.Description = UiNotePad1.NoteText

    End Sub
End Class
