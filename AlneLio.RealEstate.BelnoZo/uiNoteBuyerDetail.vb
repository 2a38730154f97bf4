''' <summary>
''' Buying terms of a note buyer: the bank panel plus note types, ITV and yield.
''' </summary>
Public Class uiNoteBuyerDetail

    ''' <summary>
    ''' Layout name used by the Layout Control
    ''' </summary>
    Private Const _LayoutName As String = "NoteBuyerDetailLayout"

#Region "Public Properties"
    Public Overrides ReadOnly Property LayoutName() As String
        Get
            Return _LayoutName
        End Get
    End Property

    Public Property NoteTypes() As String
        Get
            Return txtNoteTypes.Text
        End Get
        Set(ByVal value As String)
            txtNoteTypes.Text = value
        End Set
    End Property

    Public Property ITV() As Decimal
        Get
            Return txtITV.Value
        End Get
        Set(ByVal value As Decimal)
            txtITV.Value = value
        End Set
    End Property

    Public Property Yield() As Decimal
        Get
            Return txtYield.Value
        End Get
        Set(ByVal value As Decimal)
            txtYield.Value = value
        End Set
    End Property
#End Region

End Class
