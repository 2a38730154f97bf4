' Lists file attachments. Attaching reads a chosen disk file into a new FileEntity paired with a
' DocumentEntity and appends it to DocumentList. Saving writes the focused entity's document to a
' path the user picks, and the base OpenFile then launches that path. Each file's description is
' edited through a notepad popup.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Builder
Imports DevExpress.XtraEditors
Public Class uiFiles

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Protected Overrides Sub CreateNewFile()
        OpenDialog.Title = "Attach File"
        OpenDialog.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal)
        If OpenDialog.ShowDialog = DialogResult.OK Then
            ' If the chosen file is missing, nothing is added and no message is shown.
            If Not IO.File.Exists(OpenDialog.FileName) Then Return
            If OpenDialog.FileName = "" Then Return

            Dim file As New FileEntity
            Dim doc As New DocumentEntity
            Dim docFile As New IO.FileInfo(OpenDialog.FileName)
            With file
                ' The name and extension are stored separately: for "report.pdf", Filename becomes
                ' "report" and Filetype becomes ".pdf".
                .Filename = IO.Path.GetFileNameWithoutExtension(OpenDialog.FileName)
                .Document = doc
            End With
            With doc
                .Filetype = System.IO.Path.GetExtension(OpenDialog.FileName)
                .Datecreated = docFile.CreationTime
                .File = Document.ConvertToByte(OpenDialog.FileName)
            End With
            ' Appending here makes the file appear in the grid, since the DocumentList setter
            ' bound this collection.
            DocumentList.Add(file)
        End If
    End Sub
    Protected Overrides Function SaveLocation(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) As String
        Dim item As FileEntity = CType(value, FileEntity)
        ' The document may not be loaded yet; it is fetched here before Filetype is read for
        ' DefaultExt.
        If item.Document Is Nothing Then
            DocumentBuilder.GetDocument(item)
        End If
        SaveDialog.FileName = item.Filename
        SaveDialog.DefaultExt = item.Document.Filetype
        SaveDialog.Title = "Save Selected File"
        SaveDialog.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop)
        If SaveDialog.ShowDialog() = DialogResult.OK Then
            ' The wait cursor stays on for the caller, whose Finally block resets it.
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            If SaveDialog.FileName <> "" Then
                Return SaveDialog.FileName
            Else
                Return ""
            End If
        Else
            Return ""
        End If
    End Function
    Protected Overrides Function SaveFile() As String
        If CardView1.SelectedRowsCount = 0 Then Return ""
        ' Only the selection count is checked; the focused row, not the selection, decides which
        ' file is saved.
        Dim item As FileEntity = CType(CardView1.GetRow(CardView1.FocusedRowHandle), FileEntity)
        Try
            Dim location As String = SaveLocation(item)
            ' A cancelled dialog passes "" through, so OpenFile launches nothing.
            If location = "" Then Return location

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            ' Returning the path after writing lets OpenFile start the saved copy.
            Document.OpenFile(location, item.Document)
            Return location
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "File Open Error")
            ' Errors are shown and "" is returned, so OpenFile does not try to launch a file.
            Return ""
        Finally
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Function
    Protected Overrides Sub SetPopUpDetails()
        Dim item As FileEntity = CType(CardView1.GetRow(CardView1.FocusedRowHandle), FileEntity)
        ' Loads the focused file's description into the popup before it opens.
        UiNotePad1.NoteText = item.Description
    End Sub
    Protected Overrides Sub SavePopUpDetails()
        Dim item As FileEntity = CType(CardView1.GetRow(CardView1.FocusedRowHandle), FileEntity)
        ' Writes the popup text back to the focused entity when the popup closes with a result.
        item.Description = UiNotePad1.NoteText

    End Sub

End Class
