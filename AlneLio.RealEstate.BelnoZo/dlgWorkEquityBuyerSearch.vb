''' <summary>
''' A dialog for collecting buyer search criteria: move-in date, monthly income and payment, sales
''' price, down payment, funding type, FICO and work type. Each property reads and writes one editor
''' directly, so the controls hold all the state and nothing is cached. A caller can set the
''' properties before ShowDialog and read them back after it returns OK. The Decimal getters turn a
''' blank editor into 0, while the others convert EditValue or Text as they are.
''' </summary>
Public Class dlgWorkEquityBuyerSearch

    Public Property MoveInDate() As DateTime
        Get
            ' EditValue is an Object, so this relies on implicit conversion; an empty editor holds
            ' Nothing, which becomes DateTime.MinValue.
            Return txtMoveInDate.EditValue
        End Get
        Set(ByVal value As DateTime)
            txtMoveInDate.EditValue = value
        End Set
    End Property

    Public Property MonthlyIncome() As Decimal
        Get
            ' NullText "0" only changes what is displayed; the value converted here is whatever
            ' EditValue holds.
            If "" & txtMonthlyIncome.EditValue = "" Then Return 0
            Return txtMonthlyIncome.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtMonthlyIncome.EditValue = value
        End Set
    End Property

    Public Property MonthlyPayment() As Decimal
        Get
            ' This uses the same blank-to-0 rule as MonthlyIncome.
            If "" & txtMonthlyPayment.EditValue = "" Then Return 0
            Return txtMonthlyPayment.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtMonthlyPayment.EditValue = value
        End Set
    End Property

    Public Property SalesPrice() As Decimal
        Get
            If "" & txtSalesPrice.EditValue = "" Then Return 0
            Return txtSalesPrice.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtSalesPrice.EditValue = value
        End Set
    End Property

    Public Property DownPayment() As Decimal
        Get
            If "" & txtDownPayment.EditValue = "" Then Return 0
            Return txtDownPayment.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtDownPayment.EditValue = value
        End Set
    End Property

    Public Property FundingType() As String
        Get
            ' This reads Text rather than EditValue, so it returns whatever string the editor
            ' displays.
            Return txtFundingTime.Text
        End Get
        Set(ByVal value As String)
            txtFundingTime.Text = value
        End Set
    End Property

    Public Property FICO() As Integer
        Get
            ' Unlike the Decimal getters, there is no blank check here, so EditValue goes straight
            ' through implicit conversion to Integer.
            Return txtFICO.EditValue
        End Get
        Set(ByVal value As Integer)
            txtFICO.EditValue = value
        End Set
    End Property

    Public Property WorkType() As String
        Get
            Return txtWorkType.Text
        End Get
        Set(ByVal value As String)
            txtWorkType.Text = value
        End Set
    End Property


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Setting DialogResult closes a dialog shown with ShowDialog, which then returns OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing without setting DialogResult makes ShowDialog return Cancel.
        Me.Close()
    End Sub
End Class
