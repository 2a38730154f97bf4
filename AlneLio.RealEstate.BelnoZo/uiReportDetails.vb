''' <summary>
''' Exposes the report's name, type and description as string properties that read and write
''' straight through to the name text box, the type editor's selected text and the note pad's text,
''' so this control holds none of these values itself.
''' </summary>
Public Class uiReportDetails
    Property ReportName() As String

        Get
            Return txtReportName.Text
        End Get
        Set(ByVal value As String)
            txtReportName.Text = value
        End Set
    End Property

    Property ReportType() As String

        Get
            Return txtReportType.SelectedText
        End Get
        Set(ByVal value As String)
            txtReportType.SelectedText = value
        End Set
    End Property
    Property ReportDescription() As String

        Get
            Return UiNotePad1.NoteText
        End Get
        Set(ByVal value As String)
            UiNotePad1.NoteText = value
        End Set
    End Property

End Class
