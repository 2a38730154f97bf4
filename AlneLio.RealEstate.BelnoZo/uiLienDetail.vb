''' <summary>
''' Lien detail panel that exposes each lien field as a typed property which reads and writes its
''' editor control directly, so the controls themselves hold all the state and nothing is cached in
''' the class. The three date setters ignore Date.MinValue, so a caller can pass it to mean "no
''' date" without clearing what the control already shows. The arrangement of LayoutControl1 can be
''' edited by the user through Customize, then stored and reapplied through InterfaceLayout under
''' one fixed layout name.
''' </summary>
Public Class uiLienDetail : Inherits uiDetailBase

    ''' <summary>
    ''' SaveLayout and RestoreLayout both pass this name through LayoutName, so it is the shared key
    ''' for storing and reloading; changing it changes the key both calls use.
    ''' </summary>
    Private Const _LayoutName As String = "LienDetailLayout"
    Public ReadOnly Property LayoutName() As String
        Get
            Return _LayoutName
        End Get
    End Property

    Public Property LoanNumber() As String
        Get
            Return txtLoanNumber.Text
        End Get
        Set(ByVal value As String)
            txtLoanNumber.Text = value
        End Set
    End Property

    Public Property LoanType() As String
        Get
            Return txtLoanType.Text
        End Get
        Set(ByVal value As String)
            txtLoanType.Text = value
        End Set
    End Property

    Public Property Phone() As String
        Get
            Return txtPhone.Text
        End Get
        Set(ByVal value As String)
            txtPhone.Text = value
        End Set
    End Property

    Public Property Fax() As String
        Get
            Return txtFax.Text
        End Get
        Set(ByVal value As String)
            txtFax.Text = value
        End Set
    End Property

    Public Property Address() As String
        Get
            Return txtAddress.Text
        End Get
        Set(ByVal value As String)
            txtAddress.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other text fields, City goes through SelectedText rather than Text, so it reads
    ''' and writes only the selected portion of txtCity.
    ''' </summary>
    Public Property City() As String
        Get
            Return txtCity.SelectedText
        End Get
        Set(ByVal value As String)
            txtCity.SelectedText = value
        End Set
    End Property

    Public Property State() As String
        Get
            Return txtState.Text
        End Get
        Set(ByVal value As String)
            txtState.Text = value
        End Set
    End Property

    Public Property Zip() As String
        Get
            Return txtZip.Text
        End Get
        Set(ByVal value As String)
            txtZip.Text = value
        End Set
    End Property


    ''' <summary>
    ''' The getter converts EditValue to Date at run time; the setter writes only when the value
    ''' differs from Date.MinValue.
    ''' </summary>
    Public Property StartDate() As Date
        Get
            Return txtStartDate.EditValue
        End Get
        Set(ByVal value As Date)
            ' Date.MinValue means "no date": assigning it leaves the previous date in the control
            ' instead of blanking it.
            If Not value.Equals(Date.MinValue) Then
                txtStartDate.EditValue = value
            End If
        End Set
    End Property

    Public Property RecordingDate() As Date
        Get
            Return txtRecordingDate.EditValue
        End Get
        Set(ByVal value As Date)
            ' Same MinValue rule as StartDate: passing Date.MinValue keeps the recording date
            ' already shown.
            If Not value.Equals(Date.MinValue) Then
                txtRecordingDate.EditValue = value
            End If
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
    ''' <summary>
    ''' The amount properties have no guard, so zero is written to the editor just like any other
    ''' value.
    ''' </summary>
    Public Property LoanAmount() As Decimal
        Get
            Return txtLoanAmount.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtLoanAmount.EditValue = value
        End Set
    End Property

    Public Property InterestRate() As Decimal
        Get
            Return txtInterestRate.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtInterestRate.EditValue = value
        End Set
    End Property

    Public Property PaymentAmount() As Decimal
        Get
            Return txtPaymentAmount.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtPaymentAmount.EditValue = value
        End Set
    End Property

    Public Property PaymentSchedule() As String
        Get
            Return cboPaymentSchedule.Text
        End Get
        Set(ByVal value As String)
            cboPaymentSchedule.Text = value
        End Set
    End Property

    ''' <summary>
    ''' The radio group's selected EditValue is returned as the payment type, so assigning a value
    ''' that matches none of its items does not correspond to any listed choice.
    ''' </summary>
    Public Property PaymentType() As String
        Get
            Return rdgPaymentType.EditValue
        End Get
        Set(ByVal value As String)
            rdgPaymentType.EditValue = value
        End Set
    End Property

    Public Property PrepayPenalty() As String
        Get
            Return txtPrepayPenalty.Text
        End Get
        Set(ByVal value As String)
            txtPrepayPenalty.Text = value
        End Set
    End Property

    Public Property Terms() As String
        Get
            Return txtTerms.Text
        End Get
        Set(ByVal value As String)
            txtTerms.Text = value
        End Set
    End Property

    Public Property BalloonDate() As Date
        Get
            Return txtBalloonDate.EditValue
        End Get
        Set(ByVal value As Date)
            ' Same MinValue rule as the other dates, so an unset balloon date leaves the control
            ' as it was.
            If Not value.Equals(Date.MinValue) Then
                txtBalloonDate.EditValue = value
            End If
        End Set
    End Property

    Public Property BalloonAmount() As Decimal
        Get
            Return txtBalloonAmount.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtBalloonAmount.EditValue = value
        End Set
    End Property

    Public Sub Customize()

        'Displays the Customization form
        LayoutControl1.ShowCustomizationForm()
    End Sub
    ''' <summary>
    ''' Stores the current arrangement of LayoutControl1, including changes made through Customize,
    ''' under LayoutName.
    ''' </summary>
    Public Sub SaveLayout()
        InterfaceLayout.SaveLayout(Me.LayoutName, LayoutControl1)
    End Sub
    ''' <summary>
    ''' Reapplies the arrangement stored under LayoutName to LayoutControl1, so it matches what
    ''' SaveLayout last wrote.
    ''' </summary>
    Public Sub RestoreLayout()
        InterfaceLayout.RestoreLayout(Me.LayoutName, LayoutControl1)
    End Sub

End Class
