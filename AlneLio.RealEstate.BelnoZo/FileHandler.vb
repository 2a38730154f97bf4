Imports TXTextControl

''' <summary>
''' Opens and saves the document of one TextControl as a file, and keeps the file's name and
''' whether the document changed since it was opened or saved. The file type follows the
''' extension: .rtf and .txt as such, anything else in the control's own format.
''' </summary>
Public Class FileHandler

    Private Const FileFilter As String = "Documents (*.tx)|*.tx|Rich Text Format (*.rtf)|*.rtf|Text Files (*.txt)|*.txt"

    Private WithEvents fTextControl As TextControl
    Private fDocumentFileName As String = ""
    Private fDocumentDirty As Boolean

    Public Property TextControl() As TextControl
        Get
            Return fTextControl
        End Get
        Set(ByVal value As TextControl)
            fTextControl = value
        End Set
    End Property

    ''' <summary>
    ''' Empty until the document has been opened from or saved to a file.
    ''' </summary>
    Public ReadOnly Property DocumentFileName() As String
        Get
            Return fDocumentFileName
        End Get
    End Property

    Public ReadOnly Property DocumentDirty() As Boolean
        Get
            Return fDocumentDirty
        End Get
    End Property

    ''' <summary>
    ''' The file SavePDF writes, chosen in dlgPdfOptions.
    ''' </summary>
    Friend Property PdfFileName As String = ""

    Private Sub fTextControl_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles fTextControl.Changed
        fDocumentDirty = True
    End Sub

    Public Sub FileOpen()
        Using dlg As New OpenFileDialog
            dlg.Filter = FileFilter
            If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            fTextControl.Load(dlg.FileName, GetStreamType(dlg.FileName))
            fDocumentFileName = dlg.FileName
            fDocumentDirty = False
        End Using
    End Sub

    ''' <summary>
    ''' A document without a file name goes through FileSaveAs. If the user cancels there,
    ''' DocumentFileName stays empty and the document stays dirty.
    ''' </summary>
    Public Sub FileSave()
        If fDocumentFileName = "" Then
            FileSaveAs()
            Exit Sub
        End If
        fTextControl.Save(fDocumentFileName, GetStreamType(fDocumentFileName))
        fDocumentDirty = False
    End Sub

    Public Sub FileSaveAs()
        Using dlg As New SaveFileDialog
            dlg.Filter = FileFilter
            dlg.FileName = fDocumentFileName
            If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            fDocumentFileName = dlg.FileName
        End Using
        FileSave()
    End Sub

    Public Sub SavePDF()
        If PdfFileName = "" Then Exit Sub
        fTextControl.Save(PdfFileName, StreamType.AdobePDF)
    End Sub

    Private Shared Function GetStreamType(ByVal fileName As String) As StreamType
        Select Case System.IO.Path.GetExtension(fileName).ToLower()
            Case ".rtf"
                Return StreamType.RichTextFormat
            Case ".txt"
                Return StreamType.PlainText
            Case Else
                Return StreamType.InternalUnicodeFormat
        End Select
    End Function

End Class
