''' <summary>
''' Lending terms of a bank; the hard-money, note-buyer and private-lender panels add their own
''' fields to this one. Every property reads and writes its editor directly.
''' </summary>
Public Class uiBankDetail

    ''' <summary>
    ''' Layout name used by the Layout Control
    ''' </summary>
    Private Const _LayoutName As String = "BankDetailLayout"

#Region "Public Properties"
    ''' <summary>
    ''' Overridable so a derived panel can store its layout under its own key. SaveLayout and
    ''' RestoreLayout read this property rather than the constant, so an override such as
    ''' uiHardMoneyDetail's takes effect in both.
    ''' </summary>
    Public Overridable ReadOnly Property LayoutName() As String
        Get
            Return _LayoutName
        End Get
    End Property

    Public Property Company() As String
        Get
            Return txtCompany.Text
        End Get
        Set(ByVal value As String)
            txtCompany.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Lending area is kept as free text, not as a list of area entities like the agent panel's
    ''' service areas, so it carries no links to area rows.
    ''' </summary>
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
            Return txtPropertyTypes.Text
        End Get
        Set(ByVal value As String)
            txtPropertyTypes.Text = value
        End Set
    End Property

    Public Property CreditTypes() As String
        Get
            Return txtCreditTypes.Text
        End Get
        Set(ByVal value As String)
            txtCreditTypes.Text = value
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

    Public Property LienPosition() As String
        Get
            Return txtLienPosition.Text
        End Get
        Set(ByVal value As String)
            txtLienPosition.Text = value
        End Set
    End Property

    Public Property LoanTerms() As String
        Get
            Return txtLoanTerms.Text
        End Get
        Set(ByVal value As String)
            txtLoanTerms.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the lender's Paymenttype; the list offers the values the lender searches look for.
    ''' </summary>
    Public Property PaymentSchedule() As String
        Get
            Return cboPaymentSchedule.Text
        End Get
        Set(ByVal value As String)
            cboPaymentSchedule.Text = value
        End Set
    End Property

    Public Property PrepaymentPenalty() As String
        Get
            Return txtPrepaymentPenalty.Text
        End Get
        Set(ByVal value As String)
            txtPrepaymentPenalty.Text = value
        End Set
    End Property

    Public Property MinimumLoanAmount() As Decimal
        Get
            ' The minimum and maximum loan amounts are independent editors. This panel applies no
            ' ordering between them, so callers cannot rely on the minimum being at or below the
            ' maximum.
            Return txtMinimumLoanAmount.Value
        End Get
        Set(ByVal value As Decimal)
            txtMinimumLoanAmount.Value = value
        End Set
    End Property

    Public Property MaximumLoanAmount() As Decimal
        Get
            Return txtMaximumLoanAmount.Value
        End Get
        Set(ByVal value As Decimal)
            txtMaximumLoanAmount.Value = value
        End Set
    End Property

    Public Property MinimumFico() As Long
        Get
            ' CLng rounds a Decimal to the nearest whole number, with halves going to the even
            ' side. For example, an editor Value of 650.5 reads back as 650, while 651.5 reads
            ' back as 652.
            Return CLng(txtMinimumFico.Value)
        End Get
        Set(ByVal value As Long)
            ' The Long is stored back into the editor's Value as given. No range is applied here,
            ' so any bounds come only from the editor itself.
            txtMinimumFico.Value = value
        End Set
    End Property

    Public Property MaximumLTV() As Decimal
        Get
            Return txtMaximumLTV.Value
        End Get
        Set(ByVal value As Decimal)
            txtMaximumLTV.Value = value
        End Set
    End Property

    Public Property Points() As Decimal
        Get
            Return txtPoints.Value
        End Get
        Set(ByVal value As Decimal)
            txtPoints.Value = value
        End Set
    End Property

    Public Property FMVDetermination() As String
        Get
            ' Shares cboFMVDetermination with FMVDetermined, so setting either one changes what
            ' the other returns. For example, setting FMVDetermined to "Appraisal" makes
            ' FMVDetermination return "Appraisal".
            Return cboFMVDetermination.Text
        End Get
        Set(ByVal value As String)
            cboFMVDetermination.Text = value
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

    Public Property FundingTime() As String
        Get
            Return txtFundingTime.Text
        End Get
        Set(ByVal value As String)
            txtFundingTime.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The same editor as FMVDetermination; the forms' designers set both names.
    ''' </summary>
    Public Property FMVDetermined() As String
        Get
            Return cboFMVDetermination.Text
        End Get
        Set(ByVal value As String)
            cboFMVDetermination.Text = value
        End Set
    End Property
#End Region

#Region "Public Methods"
    Public Sub Customize()
        ' Opens the layout customization dialog. Keeping the result requires a later SaveLayout,
        ' which stores it under the key of the panel's actual type.
        LayoutControl1.ShowCustomizationForm()
    End Sub

    ''' <summary>
    ''' SaveLayout and RestoreLayout both key on LayoutName.
    ''' </summary>
    Public Sub SaveLayout()
        ' Because LayoutName is read through the overridable property, a uiHardMoneyDetail saves
        ' under "HardMoneyDetailLayout" and a plain bank panel under "BankDetailLayout". The two
        ' therefore never overwrite each other's layout.
        InterfaceLayout.SaveLayout(LayoutName, LayoutControl1)
    End Sub

    Public Sub RestoreLayout()
        ' Must use the same property as SaveLayout. If it used the constant directly, a derived
        ' panel would restore the base panel's layout instead of its own.
        InterfaceLayout.RestoreLayout(LayoutName, LayoutControl1)
    End Sub
#End Region

End Class
