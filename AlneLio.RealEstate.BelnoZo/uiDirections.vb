Public Class uiDirections
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' The text lives only in the note pad; nothing else here holds it.
    ''' </summary>
    Public Property Direction() As String
        Get
            Return Me.UiNotePad1.NoteText
        End Get
        Set(ByVal Value As String)
            Me.UiNotePad1.NoteText = Value
        End Set
    End Property
End Class
