' Shows a retail buyer's contact, financial and credit details as an editable panel whose public
' properties read and write the editor controls directly, so the controls hold the only copy of
' the data. Text fields go through Text, amounts and the move-in date through EditValue, and city
' and lead type through a SelectedText member. Changes to the full-name box are re-raised as
' NameChanged so a host can track the buyer's name. The user can rearrange the panel, and the
' arrangement is saved or restored through InterfaceLayout under one fixed key.
Imports DevExpress.XtraEditors
Public Class uiRetailBuyerDetail
    Inherits uiDetailBase

    ''' <summary>
    ''' Carries the current full-name text. It is raised from txtFullName edits and from the
    ''' UiName1_NameChange relay.
    ''' </summary>
    Public Event NameChanged(ByVal Text As String)

    ''' <summary>
    ''' SaveLayout and RestoreLayout both use this key, so they address the same stored arrangement.
    ''' </summary>
    Const _LayoutName As String = "RetailBuyerDetailLayout"
#Region "Public Properties"
    Public ReadOnly Property LayoutName() As String
        Get
            Return _LayoutName
        End Get
    End Property

    Public Property FullName As String
        Get
            Return txtFullName.Text
        End Get
        Set(ByVal value As String)
            txtFullName.Text = value
        End Set
    End Property

    Public Property FirstName As String
        Get
            Return txtFirstName.Text
        End Get
        Set(ByVal value As String)
            txtFirstName.Text = value
        End Set
    End Property

    Public Property LastName As String
        Get
            Return txtLastName.Text
        End Get
        Set(ByVal value As String)
            txtLastName.Text = value
        End Set
    End Property

    Public Property Phone As String
        Get
            Return txtPhone.Text
        End Get
        Set(ByVal value As String)
            txtPhone.Text = value
        End Set
    End Property

    Public Property WorkPhone As String
        Get
            Return txtWork.Text
        End Get
        Set(ByVal value As String)
            txtWork.Text = value
        End Set
    End Property

    Public Property Mobile As String
        Get
            Return txtMobile.Text
        End Get
        Set(ByVal value As String)
            txtMobile.Text = value
        End Set
    End Property

    Public Property Fax As String
        Get
            Return txtFax.Text
        End Get
        Set(ByVal value As String)
            txtFax.Text = value
        End Set
    End Property

    Public Property Address As String
        Get
            Return txtAddress.Text
        End Get
        Set(ByVal value As String)
            txtAddress.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Goes through SelectedText rather than Text, unlike the plain text fields around it.
    ''' </summary>
    Public Property City As String
        Get
            Return txtCity.SelectedText
        End Get
        Set(ByVal value As String)
            txtCity.SelectedText = value
        End Set
    End Property

    Public Property State As String
        Get
            Return txtState.Text
        End Get
        Set(ByVal value As String)
            txtState.Text = value
        End Set
    End Property

    Public Property Zip As String
        Get
            Return txtZip.Text
        End Get
        Set(ByVal value As String)
            txtZip.Text = value
        End Set
    End Property

    Public Property Email As String
        Get
            Return txtEmail.Text
        End Get
        Set(ByVal value As String)
            txtEmail.Text = value
        End Set
    End Property

    Public Property LeadType As String
        Get
            ' Uses the lead-type control's SelectedText member, in the same way as City.
            Return UiLeadTypeTextButton1.SelectedText
        End Get
        Set(ByVal value As String)
            UiLeadTypeTextButton1.SelectedText = value
        End Set
    End Property

    ''' <summary>
    ''' EditValue is an Object, so the getter relies on implicit conversion, and an empty editor
    ''' (Nothing) reads as 0. The other Decimal properties below behave the same way.
    ''' </summary>
    Public Property PriceRange As Decimal
        Get
            Return txtPriceRange.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtPriceRange.EditValue = value
        End Set
    End Property

    Public Property PaymentRange As Decimal
        Get
            Return txtPaymentRange.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtPaymentRange.EditValue = value
        End Set
    End Property

    Public Property DownPayment As Decimal
        Get
            Return txtDownPayment.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtDownPayment.EditValue = value
        End Set
    End Property

    Public Property MonthlyIncome As Decimal
        Get
            Return txtMonthlyPayment.EditValue
        End Get
        Set(ByVal value As Decimal)
            txtMonthlyPayment.EditValue = value
        End Set
    End Property

    Public Property MoveInDate As Date
        Get
            ' An empty editor (Nothing) converts to Date.MinValue here.
            Return txtMoveInDate.EditValue
        End Get
        Set(ByVal value As Date)
            ' For a Date, Nothing means Date.MinValue. Assigning that default keeps the editor's
            ' previous value instead of showing the minimum date.
            If value.Equals(Nothing) Then
                'do nothing
            Else
                txtMoveInDate.EditValue = value
            End If
        End Set
    End Property

    Public Property SocialSecurity As String
        Get
            Return txtSocialSecurity.Text
        End Get
        Set(ByVal value As String)
            txtSocialSecurity.Text = value
        End Set
    End Property

    Public Property CreditScore As String
        Get
            Return txtCreditScore.Text
        End Get
        Set(ByVal value As String)
            txtCreditScore.Text = value
        End Set
    End Property
#End Region
#Region "Subs"
    ''' <summary>
    ''' Passes a name text straight on as NameChanged, so listeners get the same event as for
    ''' full-name edits.
    ''' </summary>
    Private Sub UiName1_NameChange(ByVal text As String)
        RaiseEvent NameChanged(text)
    End Sub
    Public Sub Customize()
        ' Opens the layout control's customization form. To keep the arrangement the user makes
        ' there, call SaveLayout afterwards.
        LayoutControl1.ShowCustomizationForm()
    End Sub
    Public Sub SaveLayout()
        InterfaceLayout.SaveLayout(LayoutName, LayoutControl1)
    End Sub
    Public Sub RestoreLayout()
        ' Expects a layout that was saved earlier under LayoutName. Call it once LayoutControl1
        ' and its items exist.
        InterfaceLayout.RestoreLayout(LayoutName, LayoutControl1)
    End Sub

#End Region

    ''' <summary>
    ''' Fires whenever the box's text changes, including through the FullName setter. Hosts
    ''' therefore see both typed and assigned name changes.
    ''' </summary>
    Private Sub txtFullName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFullName.TextChanged
        RaiseEvent NameChanged(FullName)
    End Sub
End Class
