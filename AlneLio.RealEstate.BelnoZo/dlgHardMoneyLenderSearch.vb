''' <summary>
''' A search-criteria dialog for hard money lenders whose properties read and write the on-form
''' editors directly, so the controls themselves hold all state and nothing is cached. A caller
''' fills in any starting criteria through the setters, shows the dialog modally, and reads the
''' properties back once it returns. The OK button sets the result to OK. The Cancel button closes
''' the form, which a modal dialog reports as Cancel.
''' </summary>
Public Class dlgHardMoneyLenderSearch

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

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
            ' EditValue is an Object, so this getter relies on implicit conversion to Decimal. A
            ' value that cannot be converted raises an exception when the property is read.
            Return txtLoanAmount.EditValue
        End Get
        Set(ByVal Value As Decimal)
            txtLoanAmount.EditValue = Value
        End Set
    End Property

    Public Property MinimumFICO() As Integer
        Get
            ' Implicit conversion to Integer rounds to the nearest even number, so an editor
            ' holding 650.5 reads back as 650.
            Return txtMinimumFICO.EditValue
        End Get
        Set(ByVal Value As Integer)
            txtMinimumFICO.EditValue = Value
        End Set
    End Property

    Public Property MaximumLTV() As Decimal
        Get
            Return txtMaximumLTV.EditValue
        End Get
        Set(ByVal Value As Decimal)
            txtMaximumLTV.EditValue = Value
        End Set
    End Property

    Public Property Points() As Decimal
        Get
            Return txtPoints.EditValue
        End Get
        Set(ByVal Value As Decimal)
            txtPoints.EditValue = Value
        End Set
    End Property

    Public Property FundingTime() As String
        Get
            Return txtFundingTime.Text
        End Get
        Set(ByVal Value As String)
            txtFundingTime.Text = Value
        End Set
    End Property

    Public Property ApprovalTime() As String
        Get
            Return txtApprovalTime.Text
        End Get
        Set(ByVal Value As String)
            txtApprovalTime.Text = Value
        End Set
    End Property

    Public Property LienPositions() As String
        Get
            Return txtLienPosition.Text
        End Get
        Set(ByVal Value As String)
            txtLienPosition.Text = Value
        End Set
    End Property


    Public Property PaymentType() As String
        Get
            Return rdgPaymentType.EditValue
        End Get
        Set(ByVal Value As String)
            rdgPaymentType.EditValue = Value
        End Set
    End Property


    Public Property InterestRate() As Decimal
        Get
            Return txtInterestRate.EditValue
        End Get
        Set(ByVal Value As Decimal)
            txtInterestRate.EditValue = Value
        End Set
    End Property



    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Assigning DialogResult on a modal form hides it and makes ShowDialog return OK, which
        ' tells the caller the properties hold accepted criteria.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing a modal form makes ShowDialog return Cancel, so the caller can tell the entered
        ' values should be ignored.
        Me.Close()
    End Sub
End Class
