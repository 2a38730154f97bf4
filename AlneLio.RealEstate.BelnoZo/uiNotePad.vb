Imports TXTextControl

''' <summary>
''' Note editor of calls, notes and descriptions. NoteText is the note as rich text, the same
''' format the call and note forms store through their text controls.
''' </summary>
Public Class uiNotePad

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Property NoteText() As String
        Get
            Dim Text As String = ""
            TextControl.Save(Text, StringStreamType.RichTextFormat)
            Return Text
        End Get
        Set(ByVal value As String)
            ' An empty note clears the editor; plain text loads as it is.
            If value = "" Then
                TextControl.Text = ""
            Else
                TextControl.Load(value, StringStreamType.RichTextFormat)
            End If
        End Set
    End Property

    Public Sub Print()
        TextControl.Print("Note")
    End Sub

    Public Sub PrintPreview()
        TextControl.PrintPreview("Note")
    End Sub

End Class
