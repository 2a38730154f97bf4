''' <summary>
''' Wraps a buyer-detail editing form so callers can load a record by setting typed properties and
''' read edits back by getting them. Each property reads or writes one input control directly, with
''' no separate state kept. Text fields go through Text, numeric and date fields through the
''' editor's EditValue, and city and lead type through a SelectedText member. The control
''' arrangement can be customised, saved and restored under a fixed layout name. Typing in the
''' full-name box is forwarded to listeners through NameChanged.
''' </summary>
Public Class uiWorkEquityBuyerDetail

    ''' <summary>
    ''' Raised with the current full-name text on every change to that box, including changes made
    ''' by setting FullName in code.
    ''' </summary>
    Public Event NameChanged(ByVal Text As String)

    ''' <summary>
    ''' Key under which the layout is saved and restored. Changing it means a layout saved under the
    ''' old key is no longer the one RestoreLayout reads.
    ''' </summary>
    Private Const _LayoutName As String = "WorkEquityBuyerDetailLayout"
    Public ReadOnly Property LayoutName() As String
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

    Public Property FirstName() As String
        Get
            Return txtFirstName.Text
        End Get
        Set(ByVal value As String)
            txtFirstName.Text = value
        End Set
    End Property

    Public Property LastName() As String
        Get
            Return txtLastName.Text
        End Get
        Set(ByVal value As String)
            txtLastName.Text = value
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

    Public Property WorkPhone() As String
        Get
            Return txtWork.Text
        End Get
        Set(ByVal value As String)
            txtWork.Text = value
        End Set
    End Property

    Public Property Mobile() As String
        Get
            Return txtMobile.Text
        End Get
        Set(ByVal value As String)
            txtMobile.Text = value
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

    Public Property City() As String
        Get
            ' City goes through the control's SelectedText rather than Text, unlike the plain text
            ' fields.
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

    Public Property Email() As String
        Get
            Return txtEmail.Text
        End Get
        Set(ByVal value As String)
            txtEmail.Text = value
        End Set
    End Property

    Public Property LeadType() As String
        Get
            ' Lead type, like City, goes through SelectedText on its picker control.
            Return UiLeadTypeTextButton1.SelectedText
        End Get
        Set(ByVal value As String)
            UiLeadTypeTextButton1.SelectedText = value
        End Set
    End Property

    Public Property PriceRange() As Decimal
        Get
            ' EditValue is returned as Decimal by implicit conversion, so an empty editor
            ' (Nothing) reads as 0. The other Decimal properties behave the same way.
            Return txtPriceRange.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtPriceRange.EditValue = value
        End Set
    End Property

    Public Property PaymentRange() As Decimal
        Get
            Return txtPaymentRange.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtPaymentRange.EditValue = value
        End Set
    End Property

    Public Property DownPayment() As Decimal
        Get
            Return txtDownPayment.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtDownPayment.EditValue = value
        End Set
    End Property

    ''' <summary>
    ''' Income is stored in the txtMonthlyPayment editor, not in a control of its own.
    ''' </summary>
    Public Property MonthlyIncome() As Decimal
        Get
            Return txtMonthlyPayment.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtMonthlyPayment.EditValue = value
        End Set
    End Property

    Public Property MoveInDate() As Date
        Get
            ' An empty date editor (Nothing) converts to Date.MinValue on read.
            Return txtMoveInDate.EditValue
        End Get
        Set(ByVal value As Date)
            ' Date.MinValue is treated as "no date": the editor keeps whatever it already shows. A
            ' record with no move-in date therefore does not clear an earlier value.
            If Not value.Equals(Date.MinValue) Then
                txtMoveInDate.EditValue = value
            End If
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

    Public Property CreditScore() As String
        Get
            Return txtCreditScore.Text
        End Get
        Set(ByVal value As String)
            txtCreditScore.Text = value
        End Set
    End Property

    Public Property WorkType() As String
        Get
            Return txtWorkType.Text
        End Get
        Set(ByVal value As String)
            txtWorkType.Text = value
        End Set
    End Property

    Public Sub Customize()
        ' Lets the user rearrange the fields at run time. SaveLayout keeps the result.
        LayoutControl1.ShowCustomizationForm()
    End Sub

    Public Sub SaveLayout()
        ' Stores the current arrangement of LayoutControl1 under LayoutName, for RestoreLayout to
        ' read back.
        InterfaceLayout.SaveLayout(LayoutName, LayoutControl1)
    End Sub

    Public Sub RestoreLayout()
        ' Reapplies the arrangement stored under the same LayoutName.
        InterfaceLayout.RestoreLayout(LayoutName, LayoutControl1)
    End Sub

    Private Sub txtFullName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFullName.TextChanged
        ' Sends the FullName property value, so listeners get the same text that callers of
        ' FullName would read.
        RaiseEvent NameChanged(Me.FullName)
    End Sub

End Class
