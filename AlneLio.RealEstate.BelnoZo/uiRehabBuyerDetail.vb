' Exposes the editor values of a buyer detail form as typed properties and stores or reloads how
' its layout is arranged. No property has a backing field. Each getter reads an editor control and
' each setter writes one, so callers load a record by assigning properties and collect edits by
' reading them back. Layout customization, saving and restoring all act on LayoutControl1 and use
' one constant name. Edits to the full-name box are passed on to listeners through NameChanged.
Imports DevExpress.XtraEditors
Public Class uiRehabBuyerDetail
    Inherits uiDetailBase
    ''' <summary>
    ''' Carries the current text of the full-name box and is raised from txtFullName_TextChanged.
    ''' </summary>
    Public Event NameChanged(ByVal Text As String)
    ''' <summary>
    ''' Name handed to InterfaceLayout. SaveLayout and RestoreLayout both pass this same value, so
    ''' both calls refer to the same layout entry.
    ''' </summary>
    Const _LayoutName As String = "RehabBuyerDetailLayout"
#Region "Properties"
    Public ReadOnly Property LayoutName() As String
        Get
            Return _LayoutName
        End Get
    End Property
    Public Property FullName() As String
        Get
            Return txtFullName.Text
        End Get
        Set(ByVal Value As String)
            txtFullName.Text = Value
        End Set
    End Property
    Public Property FirstName() As String
        Get
            Return txtFirstName.Text
        End Get
        Set(ByVal Value As String)
            txtFirstName.Text = Value
        End Set
    End Property
    Public Property LastName() As String
        Get
            Return txtLastName.Text
        End Get
        Set(ByVal Value As String)
            txtLastName.Text = Value
        End Set
    End Property
    Public Property Phone() As String
        Get
            Return txtPhone.Text
        End Get
        Set(ByVal Value As String)
            txtPhone.Text = Value
        End Set
    End Property
    Public Property WorkPhone() As String
        Get
            Return txtWork.Text
        End Get
        Set(ByVal Value As String)
            txtWork.Text = Value
        End Set
    End Property
    Public Property Mobile() As String
        Get
            Return txtMobile.Text
        End Get
        Set(ByVal Value As String)
            txtMobile.Text = Value
        End Set
    End Property
    Public Property Fax() As String
        Get
            Return txtFax.Text
        End Get
        Set(ByVal Value As String)
            txtFax.Text = Value
        End Set
    End Property
    Public Property Address() As String
        Get
            Return txtAddress.Text
        End Get
        Set(ByVal Value As String)
            txtAddress.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' Unlike most of the text properties here, this one reads and writes SelectedText on txtCity
    ''' rather than Text.
    ''' </summary>
    Public Property City() As String
        Get
            Return txtCity.SelectedText
        End Get
        Set(ByVal Value As String)
            txtCity.SelectedText = Value
        End Set
    End Property
    Public Property State() As String
        Get
            Return txtState.Text
        End Get
        Set(ByVal Value As String)
            txtState.Text = Value
        End Set
    End Property
    Public Property Zip() As String
        Get
            Return txtZip.Text
        End Get
        Set(ByVal Value As String)
            txtZip.Text = Value
        End Set
    End Property
    Public Property Company() As String
        Get
            Return txtCompanyName.Text
        End Get
        Set(ByVal Value As String)
            txtCompanyName.Text = Value
        End Set
    End Property
    Public Property Email() As String
        Get
            Return txtEmail.Text
        End Get
        Set(ByVal Value As String)
            txtEmail.Text = Value
        End Set
    End Property
    Public Property Website() As String
        Get
            Return txtWebsite.Text
        End Get
        Set(ByVal Value As String)
            txtWebsite.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' Goes through SelectedText on UiLeadTypeTextButton1, as City does, rather than through a Text
    ''' property.
    ''' </summary>
    Public Property LeadType() As String
        Get
            Return UiLeadTypeTextButton1.SelectedText
        End Get
        Set(ByVal Value As String)
            UiLeadTypeTextButton1.SelectedText = Value
        End Set
    End Property
    ''' <summary>
    ''' EditValue is an Object that is converted implicitly to Decimal when read. Nothing becomes 0,
    ''' and a value that cannot convert throws. The other Decimal and Integer properties below read
    ''' EditValue in the same way.
    ''' </summary>
    Public Property PriceRange() As Decimal
        Get
            Return txtPriceRange.EditValue
        End Get
        Set(ByVal Value As Decimal)
            txtPriceRange.EditValue = Value
        End Set
    End Property
    Public Property PaymentRange() As Decimal
        Get
            Return txtPaymentRange.EditValue
        End Get
        Set(ByVal Value As Decimal)
            txtPaymentRange.EditValue = Value
        End Set
    End Property
    Public Property DownPayment() As Decimal
        Get
            Return txtDownPayment.EditValue
        End Get
        Set(ByVal Value As Decimal)
            txtDownPayment.EditValue = Value
        End Set
    End Property
    ''' <summary>
    ''' The value lives in txtMonthlyPayment, so reads and writes of this property go through that
    ''' editor.
    ''' </summary>
    Public Property MonthlyIncome() As Decimal
        Get
            Return txtMonthlyPayment.EditValue
        End Get
        Set(ByVal Value As Decimal)
            txtMonthlyPayment.EditValue = Value
        End Set
    End Property
    Public Property SocialSecurity() As String
        Get
            Return txtSocialSecurity.Text
        End Get
        Set(ByVal Value As String)
            txtSocialSecurity.Text = Value
        End Set
    End Property
    Public Property CreditScore() As String
        Get
            Return txtCreditScore.Text
        End Get
        Set(ByVal Value As String)
            txtCreditScore.Text = Value
        End Set
    End Property
    ''' <summary>
    ''' The stored EditValue is converted to Integer on read, so a null editor value comes back as
    ''' 0.
    ''' </summary>
    Public Property PropertyQuantity() As Integer
        Get
            Return txtPropertyQuantity.EditValue
        End Get
        Set(ByVal Value As Integer)
            txtPropertyQuantity.EditValue = Value
        End Set
    End Property
    Public Property MinumumProfit() As Decimal
        Get
            Return txtMinimumProfit.EditValue
        End Get
        Set(ByVal Value As Decimal)
            txtMinimumProfit.EditValue = Value
        End Set
    End Property
#End Region


    ''' <summary>
    ''' Opens the DevExpress customization window on LayoutControl1 so the user can rearrange items.
    ''' SaveLayout is the step that passes the resulting arrangement to InterfaceLayout.
    ''' </summary>
    Public Sub Customize()
        LayoutControl1.ShowCustomizationForm()
    End Sub

    Public Sub SaveLayout()
        InterfaceLayout.SaveLayout(LayoutName, LayoutControl1)
    End Sub

    Public Sub RestoreLayout()
        InterfaceLayout.RestoreLayout(LayoutName, LayoutControl1)
    End Sub

    ''' <summary>
    ''' Runs on every change to the box, including assignments through the FullName setter that
    ''' change the text. Listeners therefore also see names loaded by code, not only names the user
    ''' types.
    ''' </summary>
    Private Sub txtFullName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFullName.TextChanged
        RaiseEvent NameChanged(FullName)
    End Sub
End Class
