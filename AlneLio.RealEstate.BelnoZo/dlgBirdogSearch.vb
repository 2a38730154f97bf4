''' <summary>
''' Modal search-criteria dialog whose Area, City and State properties pass straight through to the
''' area control, city control and state text box. Values a caller sets before ShowDialog appear in
''' the controls, and edits made there are read back afterward.
''' </summary>
Public Class dlgBirdogSearch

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
            Return txtState.Text
        End Get
        Set(ByVal value As String)
            txtState.Text = value
        End Set
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Assigning DialogResult closes the modal dialog, and ShowDialog returns OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' No result is set before Close, so ShowDialog returns Cancel.
        Me.Close()
    End Sub
End Class
