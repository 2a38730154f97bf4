''' <summary>
''' Terms of a private lender: the bank panel plus the lender's own details.
''' </summary>
Public Class uiPrivateLenderDetail

    ''' <summary>
    ''' Layout name used by the Layout Control
    ''' </summary>
    Private Const _LayoutName As String = "PrivateLenderDetailLayout"

#Region "Public Properties"
    ''' <summary>
    ''' Overrides the inherited LayoutName, so callers of LayoutName get this panel's own constant
    ''' rather than a shared key.
    ''' </summary>
    Public Overrides ReadOnly Property LayoutName() As String
        Get
            Return _LayoutName
        End Get
    End Property

    Public Property FullName() As String
        Get
            Return txtFullName.Text
        End Get
        Set(ByVal value As String)
            txtFullName.Text = value
        End Set
    End Property

    Public Property SocialSecurity() As String
        Get
            Return txtSocialSecurity.Text
        End Get
        Set(ByVal value As String)
            txtSocialSecurity.Text = value
        End Set
    End Property

    ''' <summary>
    ''' A pick-list button, so this goes through SelectedText rather than Text.
    ''' </summary>
    Public Property LeadType() As String
        Get
            ' Goes through the lead-type picker, so the value is whatever text that picker holds
            ' as its selection.
            Return UiLeadTypeTextButton1.SelectedText
        End Get
        Set(ByVal value As String)
            UiLeadTypeTextButton1.SelectedText = value
        End Set
    End Property

    Public Property LenderType() As String
        Get
            Return txtLenderType.Text
        End Get
        Set(ByVal value As String)
            txtLenderType.Text = value
        End Set
    End Property

    Public Property CreditScore() As Integer
        Get
            ' CInt rounds a fractional editor value half to even, so 700.5 reads as 700 and 701.5
            ' as 702.
            Return CInt(txtCreditScore.Value)
        End Get
        Set(ByVal value As Integer)
            txtCreditScore.Value = value
        End Set
    End Property

    Public Property MonthlyIncome() As Decimal
        Get
            Return txtMonthlyIncome.Value
        End Get
        Set(ByVal value As Decimal)
            ' Income and interest rate are passed to and from the editors' Value as Decimal,
            ' without rounding or range checks here.
            txtMonthlyIncome.Value = value
        End Set
    End Property

    Public Property InterestRate() As Decimal
        Get
            Return txtInterestRate.Value
        End Get
        Set(ByVal value As Decimal)
            txtInterestRate.Value = value
        End Set
    End Property

    Public Property PaymentType() As String
        Get
            ' The radio group's edit value is the value of the chosen item, converted to String
            ' with CStr.
            Return CStr(rdgPaymentType.EditValue)
        End Get
        Set(ByVal value As String)
            ' The string is handed to the radio group as its edit value, which is how the matching
            ' item becomes the selected one.
            rdgPaymentType.EditValue = value
        End Set
    End Property
#End Region

End Class
