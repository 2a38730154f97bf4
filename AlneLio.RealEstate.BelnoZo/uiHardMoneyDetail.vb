''' <summary>
''' Lending terms of a hard-money lender: the bank panel plus interest rate and payment type.
''' </summary>
Public Class uiHardMoneyDetail

    ''' <summary>
    ''' Layout name used by the Layout Control
    ''' </summary>
    Private Const _LayoutName As String = "HardMoneyDetailLayout"

#Region "Public Properties"
    Public Overrides ReadOnly Property LayoutName() As String
        Get
            Return _LayoutName
        End Get
    End Property

    Public Property Interest() As Decimal
        Get
            Return txtInterest.Value
        End Get
        Set(ByVal value As Decimal)
            txtInterest.Value = value
        End Set
    End Property

    Public Property PaymentType() As String
        Get
            Return CStr(rdgPaymentType.EditValue)
        End Get
        Set(ByVal value As String)
            rdgPaymentType.EditValue = value
        End Set
    End Property
#End Region

End Class
