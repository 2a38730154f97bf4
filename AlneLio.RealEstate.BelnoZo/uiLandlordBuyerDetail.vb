''' <summary>
''' Exposes the fields of a landlord or buyer detail form as typed properties, each reading from and
''' writing straight to one editor control, so callers never touch the controls themselves. No value
''' is cached, so every getter reads the control's current content at call time. Numeric properties
''' convert the editor's EditValue with CDec or CInt, while text properties pass Text through
''' unchanged. Layout customization is saved and restored under one constant key through
''' InterfaceLayout. Edits to the full-name box reach listeners through the NameChanged event.
''' </summary>
Public Class uiLandlordBuyerDetail
    Inherits uiDetailBase
    ''' <summary>
    ''' Carries the full-name box's new text. It is raised from the TextChanged handler at the end
    ''' of the class, so assigning FullName in code can raise it too.
    ''' </summary>
    Public Event NameChanged(ByVal Text As String)

    ''' <summary>
    ''' Fixed key shared by SaveLayout and RestoreLayout so that a saved layout is found again on
    ''' restore. Changing it leaves layouts stored under the old key unread.
    ''' </summary>
    Const _LayoutName As String = "LandlordBuyerDetailLayout"

#Region " Properties "
    Public ReadOnly Property LayoutName() As String
        Get
            Return _LayoutName
        End Get
    End Property

    Public Property Company() As String
        Get
            Return txtCompanyName.Text
        End Get
        Set(ByVal value As String)
            txtCompanyName.Text = value
        End Set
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
            ' Uses SelectedText rather than Text, so City returns and sets the control's
            ' selection, the same way LeadType works with its selector.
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
    Public Property Website() As String
        Get
            Return txtWebSite.Text
        End Get
        Set(ByVal value As String)
            txtWebSite.Text = value
        End Set
    End Property
    Public Property LeadType() As String
        Get
            Return UiLeadTypeTextButton1.SelectedText
        End Get
        Set(ByVal value As String)
            UiLeadTypeTextButton1.SelectedText = value
        End Set
    End Property
    Public Property PriceRange() As Decimal
        Get
            ' CDec turns an EditValue of Nothing into 0 and throws when the value cannot convert
            ' to Decimal. PaymentRange, DownPayment, MonthlyIncome and MinumumCashflow convert the
            ' same way.
            Return CDec(txtPriceRange.EditValue)
        End Get
        Set(ByVal value As Decimal)
            txtPriceRange.EditValue = value
        End Set
    End Property
    Public Property PaymentRange() As Decimal
        Get
            Return CDec(txtPaymentRange.EditValue)
        End Get
        Set(ByVal value As Decimal)
            txtPaymentRange.EditValue = value
        End Set
    End Property
    Public Property DownPayment() As Decimal
        Get
            Return CDec(txtDownPayment.EditValue)
        End Get
        Set(ByVal value As Decimal)
            txtDownPayment.EditValue = value
        End Set
    End Property
    Public Property MonthlyIncome() As Decimal
        Get
            ' MonthlyIncome is backed by txtMonthlyPayment, so whatever that editor holds is what
            ' callers get as the income figure.
            Return CDec(txtMonthlyPayment.EditValue)
        End Get
        Set(ByVal value As Decimal)
            txtMonthlyPayment.EditValue = value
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
    Public Property PropertyQuantity() As Integer
        Get
            ' CInt rounds a fractional EditValue to the nearest even integer on ties, so 2.5
            ' becomes 2 and 3.5 becomes 4. Nothing becomes 0.
            Return CInt(txtPropertyQuantity.EditValue)
        End Get
        Set(ByVal value As Integer)
            txtPropertyQuantity.EditValue = value
        End Set
    End Property
    Public Property MinumumCashflow() As Decimal
        Get
            Return CDec(txtMinimumCashflow.EditValue)
        End Get
        Set(ByVal value As Decimal)
            txtMinimumCashflow.EditValue = value
        End Set
    End Property

#End Region

#Region " Layout Methods "

    Public Sub Customize()
        ' Lets the user rearrange LayoutControl1 interactively. To keep the new arrangement under
        ' LayoutName, call SaveLayout afterwards.
        LayoutControl1.ShowCustomizationForm()
    End Sub

    Public Sub SaveLayout()
        ' Passes the constant key with the control, so RestoreLayout can look up the same entry.
        InterfaceLayout.SaveLayout(LayoutName, LayoutControl1)
    End Sub

    Public Sub RestoreLayout()
        ' Counterpart of SaveLayout, using the same key and the same control.
        InterfaceLayout.RestoreLayout(LayoutName, LayoutControl1)
    End Sub

#End Region

    Private Sub txtFullName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFullName.TextChanged
        ' Forwards the box's current text on every change, so a listener sees each keystroke and
        ' not only the final name.
        RaiseEvent NameChanged(FullName)
    End Sub
End Class
