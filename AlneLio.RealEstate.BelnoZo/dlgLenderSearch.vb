''' <summary>
''' Collects lender search criteria in a modal dialog and exposes each criterion as a read/write
''' property backed directly by its editor control, so nothing is stored apart from the controls. A
''' caller can preset criteria through the setters before showing the dialog and read them back
''' after it closes. Free-text criteria pass through each control's Text, while the numeric ones and
''' the payment type pass through EditValue and are converted implicitly to the property's type. OK
''' sets DialogResult to OK, which ends the modal loop; Cancel just closes the form, so the caller
''' sees a result other than OK.
''' </summary>
Public Class dlgLenderSearch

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
            ' EditValue is an Object here and is converted implicitly to Decimal; the "c2" mask
            ' keeps two decimal places. The designer starts this editor at an empty string, which is
            ' read as 0 like Nothing.
            If "" & Me.txtLoanAmount.EditValue = "" Then Return 0
            Return Me.txtLoanAmount.EditValue
        End Get
        Set(ByVal value As Decimal)
            Me.txtLoanAmount.EditValue = value
        End Set
    End Property

    Public Property MinimumFICO() As Integer
        Get
            Return Me.txtMinimumFICO.EditValue
        End Get
        Set(ByVal value As Integer)
            Me.txtMinimumFICO.EditValue = value
        End Set
    End Property

    Public Property MaximumLTV() As Decimal
        Get
            Return Me.txtMaximumLTV.EditValue
        End Get
        Set(ByVal value As Decimal)
            Me.txtMaximumLTV.EditValue = value
        End Set
    End Property

    Public Property Points() As Decimal
        Get
            Return Me.txtPoints.EditValue
        End Get
        Set(ByVal value As Decimal)
            Me.txtPoints.EditValue = value
        End Set
    End Property

    Public Property FundingTime() As String
        Get
            Return txtFundingTime.Text
        End Get
        Set(ByVal value As String)
            Me.txtFundingTime.Text = value
        End Set
    End Property

    Public Property ApprovalTime() As String
        Get
            Return Me.txtApprovalTime.Text
        End Get
        Set(ByVal value As String)
            Me.txtApprovalTime.Text = value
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
            ' The payment type comes from the radio group's EditValue, which is the selected
            ' item's value rather than its caption, converted to String.
            Return Me.rdgPaymentType.EditValue
        End Get
        Set(ByVal value As String)
            Me.rdgPaymentType.EditValue = value
        End Set
    End Property

    Public Property LoanTerm() As String
        Get
            Return Me.txtLoanTerm.Text
        End Get
        Set(ByVal value As String)
            Me.txtLoanTerm.Text = value
        End Set
    End Property

    Public Property CreditTypes() As String
        Get
            Return txtCreditType.Text
        End Get
        Set(ByVal value As String)
            txtCreditType.Text = value
        End Set
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' On a form shown with ShowDialog, assigning DialogResult hides the form and makes
        ' ShowDialog return OK, after which the caller reads the properties.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing without setting DialogResult makes ShowDialog return Cancel, which tells the
        ' caller the criteria were not confirmed.
        Me.Close()
    End Sub
End Class
