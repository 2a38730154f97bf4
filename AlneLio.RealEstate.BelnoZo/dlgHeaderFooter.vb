Public Class dlgHeaderFooter

    Public Sub New()
        ' This method is called by the Microsoft Windows Form Designer.
        ' Do not move or change this method.
        InitializeComponent()

    End Sub

    Property HeaderFooter() As String
        Get
            Return txtHeaderFooter.Text
        End Get
        Set(ByVal Value As String)
            txtHeaderFooter.Text = Value
        End Set
    End Property

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Setting DialogResult closes the modal form, which is hidden rather than disposed, so
    ''' HeaderFooter can still be read.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
