''' <summary>
''' Collects area, city and state search criteria in a modal dialog. Each property reads and writes
''' its control directly, so a caller can preset values before ShowDialog and read the user's edits
''' afterwards. OK sets DialogResult to OK, which closes a modal dialog, while Cancel calls Close,
''' which ShowDialog reports as a Cancel result, so callers should check for OK before reading the
''' properties.
''' </summary>
Public Class dlgDoorknockerSearch

    Public Property Area() As String
        Get
            Return UiAreaTextButton1.Area
        End Get
        Set(ByVal value As String)
            UiAreaTextButton1.Area = value
        End Set
    End Property
    Public Property City() As String
        Get
            Return UiCityTextButton1.SelectedText
        End Get
        Set(ByVal value As String)
            UiCityTextButton1.SelectedText = value
        End Set
    End Property
    Public Property State() As String
        Get
            Return Me.txtState.Text
        End Get
        Set(ByVal value As String)
            Me.txtState.Text = value
        End Set
    End Property


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub dlgDoorknockerSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
