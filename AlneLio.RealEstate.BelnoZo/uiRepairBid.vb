' Lets a user attach repair bid files to a card list, save a chosen bid back to disk, and edit
' each bid's description in a note pad. Attaching reads the picked file into a new document entity
' inside a repair bid and appends it to the inherited DocumentList. Saving works on the focused
' card: it loads the document on demand, asks SaveLocation for a path, and passes both to
' Document.OpenFile. The pop-up methods copy the focused bid's description into the note pad and
' back.
#Region " Option Statements "

Option Explicit On
Option Strict On

#End Region

#Region " Imports Statements "

Imports System.IO
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.Builder
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

#End Region

Public Class uiRepairBid
    Inherits BelnoZo.uiDocuments

#Region " Untyped Enumerators "

#End Region

#Region " Structured Enumerators "

#End Region

#Region " Structures "

#End Region

#Region " Class Member Declarations "
#End Region

#Region " Class MustOverride Properties "

#End Region

#Region " Class MustOverride Methods "

#End Region

#Region " Base Class Overrides "
#End Region

#Region " Class Helper Functions "

#End Region

#Region " Class Construction and Destruction "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region " Class Implementation "

    ''' <summary>
    ''' Only a confirmed dialog naming an existing file creates an entry; a cancel leaves
    ''' DocumentList unchanged.
    ''' </summary>
    Protected Overrides Sub CreateNewFile()
        OpenFileDialog1.Title = "Attach Repair Bid"
        OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        If (OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK AndAlso File.Exists(OpenFileDialog1.FileName)) Then
            If OpenFileDialog1.FileName = "" Then Exit Sub

            Dim l_Document As DocumentEntity
            Dim l_FileInfo As FileInfo

            ' The bid holds its document through the Document property, so the pair is added to
            ' the list as one item.
            Dim l_RepairbidEntity As New RepairbidEntity
            l_Document = New DocumentEntity
            l_FileInfo = New FileInfo(OpenFileDialog1.FileName) 'Set the FileInfo object to the just selected file

            l_RepairbidEntity.Document = l_Document
            ' GetExtension keeps the leading dot, so a file named bid.pdf stores ".pdf".
            l_Document.Filetype = Path.GetExtension(OpenFileDialog1.FileName)
            ' Records the file's creation time on disk, not the time it was attached.
            l_Document.Datecreated = l_FileInfo.CreationTime
            l_Document.File = Document.ConvertToByte(OpenFileDialog1.FileName)

            DocumentList.Add(l_RepairbidEntity)
        End If
    End Sub

    ''' <summary>
    ''' Returns the chosen path, or an empty string on cancel; the value argument is not read.
    ''' </summary>
    Protected Overrides Function SaveLocation(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) As String
        SaveDialog.Title = "Save Selected Repair Bid"
        SaveDialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        If SaveDialog.ShowDialog() = DialogResult.OK Then
            ' SaveFile's Finally block resets this wait cursor.
            Cursor.Current = Cursors.WaitCursor
            If SaveDialog.FileName <> "" Then
                Return SaveDialog.FileName
            End If
            Return ""
        Else
            Return ""
        End If
    End Function

    Protected Overrides Function SaveFile() As String
        ' The check counts selected rows, but the bid used below comes from the focused row.
        If CardView1.SelectedRowsCount = 0 Then Return ""

        Dim l_RepairbidEntity As RepairbidEntity = CType(CardView1.GetRow(CardView1.FocusedRowHandle), RepairbidEntity)
        Try
            ' A bid without a loaded Document has it fetched before the user picks a location.
            If l_RepairbidEntity.Document Is Nothing Then
                DocumentBuilder.GetDocument(l_RepairbidEntity)
            End If
            Dim l_File As String = SaveLocation(l_RepairbidEntity)
            ' SaveLocation returns an empty string when the dialog is cancelled; nothing is written then.
            If l_File = "" Then Return ""
            Cursor.Current = Cursors.WaitCursor
            Document.OpenFile(l_File, l_RepairbidEntity.Document)
            Return l_File
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Bid Open Error")
            Return ""
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' SavePopUpDetails writes the text back to whichever row is focused then, so if focus moves
    ''' between the two calls the description lands on another bid.
    ''' </summary>
    Protected Overrides Sub SetPopUpDetails()
        'Get the Repair BidEntity
        Dim l_RepairbidEntity As RepairbidEntity = CType(CardView1.GetRow(CardView1.FocusedRowHandle), RepairbidEntity)

        UiNotePad1.NoteText = l_RepairbidEntity.Description
    End Sub

    Protected Overrides Sub SavePopUpDetails()
        'Get the repair bid
        Dim l_RepairbidEntity As RepairbidEntity = CType(CardView1.GetRow(CardView1.FocusedRowHandle), RepairbidEntity)

        l_RepairbidEntity.Description = UiNotePad1.NoteText
    End Sub

#End Region

#Region " Class Event Controls "

#End Region


End Class
