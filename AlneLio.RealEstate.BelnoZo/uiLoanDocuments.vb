' Loan-specific document card view that attaches a file from disk by wrapping its bytes in a
' DocumentEntity linked to a new LoandocumentEntity. The pair is added to the inherited Documents
' collection. Saving takes the focused card, asks for a target path through SaveLocation, then
' hands that path and the stored document to Document.OpenFile. The note popup reads and writes
' the focused card's Note through UiNotePad1.
Imports DevExpress.XtraEditors

Public Class uiLoanDocuments
    Inherits uiDocuments

    Protected Overrides Sub CreateNewFile()
        OpenDialog.Title = "Attach Document"
        OpenDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        ' Only a file picked with OK that still exists on disk gets attached; cancelling leaves
        ' Documents unchanged.
        If Me.OpenDialog.ShowDialog = Windows.Forms.DialogResult.OK AndAlso IO.File.Exists(Me.OpenDialog.FileName) Then
            If Me.OpenDialog.FileName = "" Then
                Exit Sub
            Else
                Dim doc As New AlneLio.RealEstate.Data.EntityClasses.LoandocumentEntity
                Dim File As Data.EntityClasses.DocumentEntity = New RealEstate.Data.EntityClasses.DocumentEntity
                Dim documentFile As New IO.FileInfo(OpenDialog.FileName)

                ' The name drops the extension, which is stored separately as Filetype, e.g.
                ' "report.pdf" gives "report" and ".pdf".
                doc.Documentname = IO.Path.GetFileNameWithoutExtension(OpenDialog.FileName)
                doc.Document = File

                File.Filetype = IO.Path.GetExtension(OpenDialog.FileName)
                File.Datecreated = documentFile.CreationTime
                File.File = Document.ConvertToByte(OpenDialog.FileName)
                Documents.Add(doc)
            End If
        End If
    End Sub

    Protected Overrides Function SaveLocation(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) As String
        Dim d As AlneLio.RealEstate.Data.EntityClasses.LoandocumentEntity = value
        ' Document can be empty here, and its Filetype is read below, so GetDocument is called
        ' first.
        If d.Document Is Nothing Then RealEstate.Data.Builder.DocumentBuilder.GetDocument(d)
        SaveDialog.FileName = d.Documentname
        SaveDialog.Title = "Save Selected Document"
        SaveDialog.DefaultExt = d.Document.Filetype
        SaveDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        ' Returns the chosen path, or "" on cancel, which SaveFile treats as nothing to do.
        If SaveDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Cursor.Current = Cursors.WaitCursor
            If Me.SaveDialog.FileName <> "" Then
                Return Me.SaveDialog.FileName
            Else
                Return ""
            End If
        Else
            Return ""
        End If
    End Function

    Protected Overrides Function SaveFile() As String
        ' Selection is checked, but the card actually saved is the focused one.
        If CardView1.SelectedRowsCount = 0 Then
            Return ""
        End If
        Dim doc As Data.EntityClasses.LoandocumentEntity = CardView1.GetRow(CardView1.FocusedRowHandle)
        Try
            Dim s As String = SaveLocation(doc)
            If s = "" Then Return s
            Cursor.Current = Cursors.WaitCursor
            Document.OpenFile(s, doc.Document)
            Return s
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "File Open Error")
            Return ""
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Pairs with SetPopUpDetails; both act on the focused card, so focus must stay on the same
    ''' card between them.
    ''' </summary>
    Protected Overrides Sub SavePopUpDetails()
        Dim doc As Data.EntityClasses.LoandocumentEntity = CardView1.GetRow(CardView1.FocusedRowHandle)
        doc.Note = UiNotePad1.NoteText
    End Sub

    Protected Overrides Sub SetPopUpDetails()
        Dim doc As Data.EntityClasses.LoandocumentEntity = CardView1.GetRow(CardView1.FocusedRowHandle)
        UiNotePad1.NoteText = doc.Note
    End Sub
End Class
