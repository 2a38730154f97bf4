Public Class uiPaymentScheduleDropDown
    Public Property PaymentType() As String
        Get
            ' The payment type is simply the text box's text, read and written directly.
            Return txtPaymentSchedule.Text
        End Get
        Set(ByVal value As String)
            txtPaymentSchedule.Text = value
        End Set
    End Property

End Class
