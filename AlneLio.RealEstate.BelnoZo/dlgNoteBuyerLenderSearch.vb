''' <summary>
''' Holds the search criteria for finding note-buyer lenders in a dialog, with each property reading
''' or writing one control. Callers can preset values before showing the dialog and read them back
''' after it closes. Text fields pass through as strings. Numeric fields and the payment-type radio
''' group go through the control's EditValue, converted implicitly to the property's type. The OK
''' and Cancel buttons decide the result the caller sees.
''' </summary>
Public Class dlgNoteBuyerLenderSearch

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
            ' EditValue is an Object, so the return relies on implicit conversion: a Nothing value
            ' comes back as 0, while text that isn't numeric would raise an InvalidCastException
            ' here rather than in the control.
            Return txtLoanAmount.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtLoanAmount.EditValue = value
        End Set
    End Property

    Public Property MinimumFICO() As Double
        Get
            ' Unlike the other numeric criteria, this one is a Double, so callers comparing it
            ' with Decimal amounts need their own conversion.
            Return txtMinimumFICO.EditValue
        End Get
        Set(ByVal value As Double)
            txtMinimumFICO.EditValue = value
        End Set
    End Property

    Public Property MaximumLTV() As Decimal
        Get
            Return txtMaximumLTV.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtMaximumLTV.EditValue = value
        End Set
    End Property

    Public Property Points() As Decimal
        Get
            Return txtPoints.EditValue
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
            ' Returns whatever value the selected radio item carries, converted to a string, so
            ' the strings a caller passes to the setter have to match those item values.
            Return rdgPaymentType.EditValue
        End Get
        Set(ByVal value As String)
            rdgPaymentType.EditValue = value
        End Set
    End Property

    Public Property Yield() As Decimal
        Get
            Return txtYield.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtYield.EditValue = value
        End Set
    End Property

    Public Property ITV() As Decimal
        Get
            Return txtITV.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtITV.EditValue = value
        End Set
    End Property

    Public Property NoteType() As String
        Get
            Return txtNoteType.Text
        End Get
        Set(ByVal value As String)
            txtNoteType.Text = value
        End Set
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Setting DialogResult on a form shown with ShowDialog hides it and makes ShowDialog
        ' return OK, so no explicit Close is needed.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Closing a modal form whose DialogResult is still None makes ShowDialog return Cancel,
        ' which lets the caller ignore the entered values.
        Me.Close()

    End Sub
End Class
