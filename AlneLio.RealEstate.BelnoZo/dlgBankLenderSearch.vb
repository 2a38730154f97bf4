''' <summary>
''' A form that exposes each of its input controls as a typed property and keeps no state of its
''' own, so every get and set goes straight to a control. Callers can set properties to prefill
''' fields before showing the form, then read them back once it returns. Numeric properties convert
''' the control's EditValue on each read.
''' </summary>
Public Class dlgBankLenderSearch


    Public Property LendingArea() As String
        Get
            Return txtLendingArea.Text
        End Get
        Set(ByVal value As String)
            txtLendingArea.Text = value
        End Set
    End Property

    Public Property PropertyTypes() As String
        Get
            Return txtPropertyType.Text
        End Get
        Set(ByVal value As String)
            txtPropertyType.Text = value
        End Set
    End Property

    Public Property Documentation() As String
        Get
            Return txtDocumentation.Text
        End Get
        Set(ByVal value As String)
            txtDocumentation.Text = value
        End Set
    End Property

    Public Property LoanAmount() As Decimal
        Get
            ' CType turns a Nothing EditValue into 0, so an empty field reads as zero; a value
            ' that cannot convert to Decimal throws on read.
            Return CType(txtLoanAmount.EditValue, Decimal)
        End Get
        Set(ByVal value As Decimal)
            txtLoanAmount.EditValue = value
        End Set
    End Property

    Public Property MinimumFICO() As Integer
        Get
            ' Conversion to Integer uses banker's rounding, so a Decimal 650.5 reads as 650.
            Return CType(txtMinimumFICO.EditValue, Integer)
        End Get
        Set(ByVal value As Integer)
            txtMinimumFICO.EditValue = value
        End Set
    End Property

    Public Property MaximumLTV() As Decimal
        Get
            Return CType(txtMaximumLTV.EditValue, Decimal)
        End Get
        Set(ByVal value As Decimal)
            txtMaximumLTV.EditValue = value
        End Set
    End Property

    Public Property Points() As Decimal
        Get
            Return CType(txtPoints.EditValue, Decimal)
        End Get
        Set(ByVal value As Decimal)
            txtPoints.EditValue = value
        End Set
    End Property


    Public Property FundingTime() As String
        Get
            Return txtFundingTime.Text
        End Get
        Set(ByVal value As String)
            txtFundingTime.Text = value
        End Set
    End Property

    Public Property ApprovalTime() As String
        Get
            Return txtApprovalTime.Text
        End Get
        Set(ByVal value As String)
            txtApprovalTime.Text = value
        End Set
    End Property

    Public Property LienPositions() As String
        Get
            Return txtLienPosition.Text
        End Get
        Set(ByVal value As String)
            txtLienPosition.Text = value
        End Set
    End Property


    Public Property PaymentType() As String
        Get
            ' A Nothing EditValue stays Nothing here instead of becoming an empty string.
            Return CType(rdgPaymentType.EditValue, String)
        End Get
        Set(ByVal value As String)
            rdgPaymentType.EditValue = value
        End Set
    End Property

    Public Property CreditType() As String
        Get
            Return txtCreditType.Text
        End Get
        Set(ByVal value As String)
            txtCreditType.Text = value
        End Set
    End Property


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' On a form shown with ShowDialog, this hides the form and makes ShowDialog return OK,
        ' which tells the caller the values can be read.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing without a result set makes ShowDialog return Cancel.
        Me.Close()
    End Sub
End Class
