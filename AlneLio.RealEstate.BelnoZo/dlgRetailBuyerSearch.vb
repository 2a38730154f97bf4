''' <summary>
''' A Windows Forms dialog that gathers retail buyer search criteria and exposes each one as a typed
''' property that reads or writes its editor control directly, so values always reflect what is on
''' screen at the moment of the call. A caller can preset the fields, show the dialog modally, and
''' read the properties back after OK.
''' </summary>
Public Class dlgRetailBuyerSearch

    Public Property MoveInDate() As DateTime
        Get
            Return txtMoveInDate.EditValue
        End Get
        Set(ByVal Value As DateTime)
            txtMoveInDate.EditValue = Value
        End Set
    End Property

    Public Property MonthlyIncome() As Decimal
        Get
            ' Concatenating with "" turns Nothing or DBNull into an empty string, so a blank
            ' editor returns 0 instead of attempting a Decimal conversion; for example, a cleared
            ' income box yields 0.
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
            ' FundingType is read from txtFundingTime's displayed Text rather than EditValue.
            Return txtFundingTime.Text
        End Get
        Set(ByVal Value As String)
            txtFundingTime.Text = Value
        End Set
    End Property

    Public Property FICO() As Integer
        Get
            ' Unlike the Decimal properties, no blank check runs before the implicit Integer
            ' conversion.
            Return txtFICO.EditValue
        End Get
        Set(ByVal Value As Integer)
            txtFICO.EditValue = Value
        End Set
    End Property


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' On a modal form, assigning DialogResult hides the dialog and makes ShowDialog return OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing a modal dialog this way leaves DialogResult as Cancel.
        Me.Close()
    End Sub

End Class
