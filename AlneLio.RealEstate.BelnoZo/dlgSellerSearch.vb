''' <summary>
''' Collects four seller-search criteria as string properties that read and write the dialog's
''' controls directly, with no copy held elsewhere. Lead type, status and city use the picker
''' buttons' SelectedText, and state uses a plain text box. A caller can preset values, show the
''' dialog modally, then read the properties once OK is pressed.
''' </summary>
Public Class dlgSellerSearch
#Region "Custom Code"
    Public Property LeadType() As String
        Get
            Return UiLeadTypeTextButton1.SelectedText
        End Get
        Set(ByVal value As String)
            UiLeadTypeTextButton1.SelectedText = value
        End Set
    End Property
    Public Property Status() As String
        Get
            Return UiSellerStatusTextButton1.SelectedText
        End Get
        Set(ByVal value As String)
            UiSellerStatusTextButton1.SelectedText = value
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
#End Region

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' On a modal form, setting DialogResult hides the form and makes ShowDialog return OK, so
        ' no Close call is needed.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing without setting DialogResult makes a modal ShowDialog return Cancel.
        Me.Close()
    End Sub
End Class
