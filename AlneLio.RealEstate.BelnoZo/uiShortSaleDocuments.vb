' Specializes a document card grid for short sale forms. Attaching a picked file creates a form
' entity whose document holds the file's bytes, extension and creation time. Saving writes the
' focused card's document to a path chosen in a save dialog, and an empty string marks that
' nothing was saved. Notes move between the focused card and a notepad popup.
Imports System.IO
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.Builder
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraEditors

Public Class uiShortSaleDocuments

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Protected Overrides Sub CreateNewFile()
        OpenDialog.Title = "Attach Form"
        OpenDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

        ' Nothing is added unless the user confirms the dialog and the chosen path exists.
        If OpenDialog.ShowDialog = DialogResult.OK Then
            If IO.File.Exists(OpenDialog.FileName) = True Then
                If OpenDialog.FileName = "" Then Return
                Dim LfileDetail As New ShortsaleformEntity
                Dim ldocument As New DocumentEntity
                Dim lFile As New FileInfo(OpenDialog.FileName)

                ' Picking C:\Docs\Payoff.pdf gives requirement name Payoff and file type .pdf.
                LfileDetail.Requirementname = IO.Path.GetFileNameWithoutExtension(OpenDialog.FileName)
                LfileDetail.Document = ldocument
                ldocument.Filetype = IO.Path.GetExtension(OpenDialog.FileName)
                ldocument.Datecreated = lFile.CreationTime
                ldocument.File = Document.ConvertToByte(OpenDialog.FileName)
                DocumentList.Add(LfileDetail)
            End If
        End If
    End Sub

    Protected Overrides Function SaveLocation(ByVal value As IEntity2) As String
        Dim LfileDetail = CType(value, ShortsaleformEntity)
        ' Calls DocumentBuilder.GetDocument when no Document is attached yet, since SaveFile later
        ' writes LfileDetail.Document to disk.
        If LfileDetail.Document Is Nothing Then DocumentBuilder.GetDocument(LfileDetail)

        SaveDialog.FileName = LfileDetail.Requirementname
        SaveDialog.Title = "Save Selected File"
        SaveDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

        If SaveDialog.ShowDialog = DialogResult.OK Then
            ' The wait cursor set here is restored by the Finally block in SaveFile.
            Cursor.Current = Cursors.WaitCursor
            If SaveDialog.FileName = "" Then
                Return ""
            Else
                Return SaveDialog.FileName
            End If
        Else
            Return ""
        End If

    End Function

    Protected Overrides Function SaveFile() As String
        ''Opening the file from data source
        If CardView1.SelectedRowsCount = 0 Then Return ""
        ' The focused row, not the selection checked above, decides which card is saved.
        Dim LfileDetail = CType(CardView1.GetRow(CardView1.FocusedRowHandle), ShortsaleformEntity)

        Try
            Dim LLocation = SaveLocation(LfileDetail)
            ' An empty location means the dialog was cancelled, so nothing is written.
            If LLocation = "" Then Return LLocation
            Cursor.Current = Cursors.WaitCursor
            Document.OpenFile(LLocation, LfileDetail.Document)
            Return LLocation
        Catch ex As Exception
            ' Any failure while choosing or writing is shown to the user and returned as an empty
            ' result instead of propagating.
            XtraMessageBox.Show(ex.ToString, "File Open Error")
            Return ""
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Function

    Protected Overrides Sub SetPopUpDetails()
        Dim lDocument = CType(CardView1.GetRow(CardView1.FocusedRowHandle), ShortsaleformEntity)
        UiNotePad1.NoteText = lDocument.Note
    End Sub

    ''' <summary>
    ''' Copies the notepad text back onto the focused card's entity; SetPopUpDetails does the
    ''' reverse.
    ''' </summary>
    Protected Overrides Sub SavePopUpDetails()
        Dim lDocument = CType(CardView1.GetRow(CardView1.FocusedRowHandle), ShortsaleformEntity)
        lDocument.Note = UiNotePad1.NoteText
    End Sub

End Class
