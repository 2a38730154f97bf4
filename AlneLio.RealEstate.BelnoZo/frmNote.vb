' Wraps a note entity in a rich-text editor and hands save, delete and new requests to whoever
' handles its events; NoteDetail must be set before Save or Delete.
Imports AlneLio.RealEstate.Data.EntityClasses
Public Class frmNote
    Dim Note As NoteEntity
    Public Property NoteDetail() As NoteEntity
        Get
            Return Note
        End Get
        Set(ByVal Value As NoteEntity)
            ' Value must not be Nothing, because its Note text is read into the editor
            ' immediately.
            Note = Value
            UiTextControl1.RTFControlText = Note.Note
        End Set
    End Property
    Public Overrides Sub Save()
        ' The editor text is copied into the entity before the event is raised, so handlers
        ' receive the edited content.
        Note.Note = UiTextControl1.RTFControlText()
        RaiseEvent Save_Clicked(Note)
    End Sub
    Public Overrides Sub Delete()
        RaiseEvent Delete_Clicked(Note)
    End Sub
    Public Overrides Sub NewDoc()
        RaiseEvent New_Clicked(Me)
    End Sub

    Public Event Save_Clicked(ByVal Document As NoteEntity)
    Public Event Delete_Clicked(ByVal Document As NoteEntity)
    Public Event New_Clicked(ByVal sender As Object)
    Public Overrides Sub Print()
        Me.UiTextControl1.Print("")
    End Sub
    Public Overrides Sub PrintPreview()
        Me.UiTextControl1.PrintPreview("")
    End Sub

End Class
