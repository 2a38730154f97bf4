''' <summary>
''' Hosts a buyer's owner-finance detail form: each property reads or writes one editor control
''' directly, so the control itself holds all the state. Editing the full-name box raises
''' NameChanged with the whole current name. The arrangement of the form's layout control can be
''' customized interactively, then saved and later restored through InterfaceLayout under one fixed
''' layout name.
''' </summary>
Public Class uiOwnerFinanceBuyerDetail
    ''' <summary>
    ''' SaveLayout and RestoreLayout both pass this key, so they write and read the same stored
    ''' layout entry.
    ''' </summary>
    Const _LayoutName As String = "OwnerFinanceBuyerDetailLayout"
    Public ReadOnly Property LayoutName() As String
        Get
            Return _LayoutName
        End Get
    End Property
#Region "Name Changed Event"
    ''' <summary>
    ''' Raised on every text change in the full-name box, carrying the complete text rather than
    ''' just the edit.
    ''' </summary>
    Public Event NameChanged(ByVal Text As String)
    Private Sub txtFullName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFullName.TextChanged
        ' Fullname resolves to the FullName property because VB names are case-insensitive, so the
        ' event carries txtFullname.Text from the same box that raised the change.
        RaiseEvent NameChanged(Me.Fullname)
    End Sub
#End Region
#Region "Properites"
    Public Property FullName() As String
        Get
            Return Me.txtFullname.Text
        End Get
        Set(ByVal Value As String)
            Me.txtFullname.Text = Value
        End Set
    End Property
    Public Property FirstName() As String
        Get
            Return Me.txtFirstname.Text
        End Get
        Set(ByVal Value As String)
            Me.txtFirstname.Text = Value
        End Set
    End Property
    Public Property LastName() As String
        Get
            Return Me.txtLastname.Text
        End Get
        Set(ByVal Value As String)
            Me.txtLastname.Text = Value
        End Set
    End Property
    Public Property Phone() As String
        Get
            Return Me.txtPhone.Text
        End Get
        Set(ByVal Value As String)
            Me.txtPhone.Text = Value
        End Set
    End Property
    Public Property WorkPhone() As String
        Get
            Return Me.txtWork.Text
        End Get
        Set(ByVal Value As String)
            Me.txtWork.Text = Value
        End Set
    End Property
    Public Property Mobile() As String
        Get
            Return Me.txtMobile.Text
        End Get
        Set(ByVal Value As String)
            Me.txtMobile.Text = Value
        End Set
    End Property
    Public Property Fax() As String
        Get
            Return Me.txtFax.Text
        End Get
        Set(ByVal Value As String)
            Me.txtFax.Text = Value
        End Set
    End Property
    Public Property Address() As String
        Get
            Return Me.txtAddress.Text
        End Get
        Set(ByVal Value As String)
            Me.txtAddress.Text = Value
        End Set
    End Property
    Public Property City() As String
        Get
            ' City goes through SelectedText rather than Text, the same way LeadType does.
            Return Me.txtCity.SelectedText
        End Get
        Set(ByVal Value As String)
            Me.txtCity.SelectedText = Value
        End Set
    End Property
    Public Property State() As String
        Get
            Return Me.txtState.Text
        End Get
        Set(ByVal Value As String)
            Me.txtState.Text = Value
        End Set
    End Property
    Public Property Zip() As String
        Get
            Return Me.txtZip.Text
        End Get
        Set(ByVal Value As String)
            Me.txtZip.Text = Value
        End Set
    End Property
    Public Property Email() As String
        Get
            Return Me.txtEmail.Text
        End Get
        Set(ByVal Value As String)
            Me.txtEmail.Text = Value
        End Set
    End Property
    Public Property LeadType() As String
        Get
            Return Me.UiLeadTypeTextButton1.SelectedText
        End Get
        Set(ByVal Value As String)
            Me.UiLeadTypeTextButton1.SelectedText = Value
        End Set
    End Property
    Public Property PriceRange() As Decimal
        Get
            ' EditValue is returned through an implicit conversion to Decimal. A Nothing value
            ' converts to 0, so an empty editor reads as zero.
            Return Me.txtPriceRange.EditValue
        End Get
        Set(ByVal Value As Decimal)
            Me.txtPriceRange.EditValue = Value
        End Set
    End Property
    Public Property PaymentRange() As Decimal
        Get
            Return Me.txtPaymentRange.EditValue
        End Get
        Set(ByVal Value As Decimal)
            Me.txtPaymentRange.EditValue = Value
        End Set
    End Property
    Public Property DownPayment() As Decimal
        Get
            Return Me.txtDownPayment.EditValue
        End Get
        Set(ByVal Value As Decimal)
            Me.txtDownPayment.EditValue = Value
        End Set
    End Property
    Public Property MonthlyIncome() As Decimal
        Get
            ' The value is kept in txtMonthlyPayment, so callers reading or writing MonthlyIncome
            ' use that editor.
            Return Me.txtMonthlyPayment.EditValue
        End Get
        Set(ByVal Value As Decimal)
            Me.txtMonthlyPayment.EditValue = Value
        End Set
    End Property

    Public Property MoveInDate() As DateTime
        Get
            ' A Nothing EditValue converts to Date.MinValue here, so an empty date editor reads
            ' back as MinValue.
            Return Me.txtMoveInDate.EditValue
        End Get
        Set(ByVal Value As DateTime)
            ' Date.MinValue is treated as "no date" and skipped, so the editor keeps whatever it
            ' already showed. For example, copying MinValue from an empty record leaves the
            ' previous date in place instead of clearing it. MinValue therefore never reaches the
            ' editor through this setter.
            If Value.Equals(Date.MinValue) = False Then
                Me.txtMoveInDate.EditValue = Value
            End If
        End Set
    End Property

    Public Property SocialSecurity() As String
        Get
            Return Me.txtSocialSecurity.Text
        End Get
        Set(ByVal Value As String)
            Me.txtSocialSecurity.Text = Value
        End Set
    End Property
    Public Property CreditScore() As String
        Get
            Return Me.txtCreditScore.Text
        End Get
        Set(ByVal Value As String)
            Me.txtCreditScore.Text = Value
        End Set
    End Property
#End Region
    Public Sub Customize()
        ' Changes made in the customization form affect only the live layout until SaveLayout
        ' persists them.
        LayoutControl1.ShowCustomizationForm()
    End Sub
    Public Sub SaveLayout()
        InterfaceLayout.SaveLayout(Me.LayoutName, Me.LayoutControl1)
    End Sub

    Public Sub RestoreLayout()
        ' Reapplies whatever was last saved under LayoutName, replacing the current arrangement of
        ' the layout control.
        InterfaceLayout.RestoreLayout(Me.LayoutName, Me.LayoutControl1)
    End Sub

End Class
