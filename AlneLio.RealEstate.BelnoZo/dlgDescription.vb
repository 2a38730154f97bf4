''' <summary>
''' Exposes the notepad control's text as Description and the window caption as Title, reading and
''' writing the controls directly, so a value set before showing is what the user edits and what
''' Description returns afterwards.
''' </summary>
Public Class dlgDescription

    Property Description() As String
        Get
            Return UiNotePad1.NoteText
        End Get
        Set(ByVal Value As String)
            UiNotePad1.NoteText = Value
        End Set
    End Property
    Public Property Title() As String
        Get
            Return Me.Text
        End Get
        Set(ByVal Value As String)
            Me.Text = Value
        End Set
    End Property
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


End Class
