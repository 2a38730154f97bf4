''' <summary>
''' Modal dialog that collects buyer search criteria. Each property reads or writes one editor
''' control on the form, so callers set values before showing it and read them back once it returns
''' OK. The Decimal getters turn a blank editor into 0 and otherwise rely on implicit conversion of
''' the editor's value.
''' </summary>
Public Class dlgRehabBuyerSearch

    Public Property Profit() As Decimal
        Get
            ' Concatenating with "" makes both Nothing and a blank entry compare equal to "", so
            ' either case yields 0; an empty field gives Profit = 0.
            If "" & txtProfit.EditValue = "" Then Return 0
            Return txtProfit.EditValue
        End Get
        Set(ByVal Value As Decimal)
            txtProfit.EditValue = Value
        End Set
    End Property
    

    Public Property MonthlyIncome() As Decimal
        Get
            If "" & txtMonthlyIncome.EditValue = "" Then Return 0
            Return txtMonthlyIncome.EditValue
        End Get
        Set(ByVal Value As Decimal)
            txtMonthlyIncome.EditValue = Value
        End Set
    End Property

    Public Property MonthlyPayment() As Decimal
        Get
            If "" & txtMonthlyPayment.EditValue = "" Then Return 0
            Return txtMonthlyPayment.EditValue
        End Get
        Set(ByVal Value As Decimal)
            txtMonthlyPayment.EditValue = Value
        End Set
    End Property


    Public Property SalesPrice() As Decimal
        Get
            If "" & txtSalesPrice.EditValue = "" Then Return 0
            Return txtSalesPrice.EditValue
        End Get
        Set(ByVal Value As Decimal)
            txtSalesPrice.EditValue = Value
        End Set
    End Property


    Public Property DownPayment() As Decimal
        Get
            If "" & txtDownPayment.EditValue = "" Then Return 0
            Return txtDownPayment.EditValue
        End Get
        Set(ByVal Value As Decimal)
            txtDownPayment.EditValue = Value
        End Set
    End Property

    Public Property FundingType() As String
        Get
            ' Reads the control's Text rather than EditValue, so the displayed string comes back
            ' as is.
            Return txtFundingTime.Text
        End Get
        Set(ByVal Value As String)
            txtFundingTime.Text = Value
        End Set
    End Property

    Public Property FICO() As Integer
        Get
            ' Unlike the Decimal getters, there is no blank check here; the value goes straight to
            ' implicit conversion to Integer.
            Return txtFICO.EditValue
        End Get
        Set(ByVal Value As Integer)
            txtFICO.EditValue = Value
        End Set
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Setting DialogResult on a modal form closes it and makes ShowDialog return OK, which
        ' callers check before reading the properties.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing a modal dialog without setting a result makes ShowDialog return Cancel.
        Me.Close()
    End Sub
End Class
