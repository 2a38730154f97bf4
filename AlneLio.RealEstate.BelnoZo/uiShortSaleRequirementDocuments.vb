' Lets a user attach files as short-sale requirement records and export them back to disk, through
' overrides of a base document-list control. CreateNewFile reads a chosen file into a new
' requirement with its own document entity and adds it to DocumentList. SaveFile takes the focused
' card, asks SaveLocation for a target path and writes the stored document there. SetPopUpDetails
' and SavePopUpDetails copy the focused requirement's description into and out of the notepad
' control. An empty string from the save path means nothing was written.
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Public Class uiShortSaleRequirementDocuments

    Public Sub New()
        'Set display settings
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' Nothing is added when the dialog is cancelled or the chosen path does not exist; otherwise
    ''' the file name without its extension becomes the requirement name.
    ''' </summary>
    Protected Overrides Sub CreateNewFile()
        OpenDialog.Title = "Attach Form"
        OpenDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        If OpenDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            If System.IO.File.Exists(OpenDialog.FileName) Then
                If OpenDialog.FileName = "" Then
                    Exit Sub
                Else
                    'populate shortsale requirement form data
                    Dim ShortSaleRequirement As New ShortsalerequirementEntity

                    Dim DocumentEntity As New DocumentEntity
                    Dim FInfo As New System.IO.FileInfo(OpenDialog.FileName)

                    'Set document properties
                    ShortSaleRequirement.Requirementname = System.IO.Path.GetFileNameWithoutExtension(OpenDialog.FileName)
                    ShortSaleRequirement.Document = DocumentEntity
                    DocumentEntity.Filetype = System.IO.Path.GetExtension(OpenDialog.FileName)
                    DocumentEntity.Datecreated = FInfo.CreationTime
                    ' The whole file content is read into the entity, so the record holds the
                    ' bytes rather than a path to them.
                    DocumentEntity.File = Document.ConvertToByte(OpenDialog.FileName)
                    DocumentList.Add(ShortSaleRequirement)

                End If
            End If
        End If
    End Sub

    Protected Overrides Function SaveLocation(ByVal value As IEntity2) As String
        Dim ShortSaleRequirement As ShortsalerequirementEntity = DirectCast(value, ShortsalerequirementEntity)


        ' The linked document is loaded here when missing, so that SaveFile has content to write.
        If ShortSaleRequirement.Document Is Nothing Then 'Get referenced document record if none exists
            DocumentBuilder.GetDocument(ShortSaleRequirement)
        End If
        SaveDialog.FileName = ShortSaleRequirement.Requirementname
        SaveDialog.Title = "Save Selected File"
        SaveDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        If SaveDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The wait cursor set here is reset by the Finally block in SaveFile, which encloses
            ' this call.
            Cursor.Current = Cursors.WaitCursor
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
        ' With no selected card, nothing is prompted and "" is returned.
        If CardView1.SelectedRowsCount = 0 Then Return ""
        Dim ShortSaleRequirement = DirectCast(CardView1.GetRow(CardView1.FocusedRowHandle), ShortsalerequirementEntity)
        'Get save location for the document 
        Try
            Dim SaveLoc As String = SaveLocation(ShortSaleRequirement)
            If SaveLoc = "" Then
                Return SaveLoc 'No location selected file not saved
            End If

            Cursor.Current = Cursors.WaitCursor
            Document.OpenFile(SaveLoc, ShortSaleRequirement.Document)

            Return SaveLoc

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString(), "File Open Error")
            Return ""
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Paired with SavePopUpDetails: the notepad shows the focused requirement's description, and
    ''' the text is copied back on save.
    ''' </summary>
    Protected Overrides Sub SetPopUpDetails()
        Dim ShortSaleRequirement = DirectCast(CardView1.GetRow(CardView1.FocusedRowHandle), ShortsalerequirementEntity)
        UiNotePad1.NoteText = ShortSaleRequirement.Description
    End Sub

    Protected Overrides Sub SavePopUpDetails()
        Dim ShortSaleRequirement = DirectCast(CardView1.GetRow(CardView1.FocusedRowHandle), ShortsalerequirementEntity)
        ShortSaleRequirement.Description = UiNotePad1.NoteText
    End Sub
End Class
