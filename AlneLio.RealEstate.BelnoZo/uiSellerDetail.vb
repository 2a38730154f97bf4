' Presents a seller's contact, lead and sale details as a form whose public properties read and
' write the editor controls directly, with no separate stored copy. The constructor fills the
' module list once the designer controls exist. CallDate converts between the date editor's value
' and a Date and ignores Date.MinValue on assignment. Customize, SaveLayout and RestoreLayout all
' act on LayoutControl1, and the last two use one fixed layout key.
Imports AlneLio.RealEstate.BelnoZo.Data
Imports SD.LLBLGen.Pro.ORMSupportClasses
Public Class uiSellerDetail
    Inherits uiDetailBase
    Public Event NameChanged(ByVal text As String)

    ''' <summary>
    ''' The module combo box exists only after InitializeComponent runs, so
    ''' Software.AddSellerModuleNames must be called after it.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Software.AddSellerModuleNames(Me.cboModule)

    End Sub

    ''' <summary>
    ''' Key under which InterfaceLayout stores and finds this form's layout; changing it leaves any
    ''' earlier saved layout unused.
    ''' </summary>
    Private Const _LayoutName As String = "SellerDetailLayout"

    Public ReadOnly Property LayoutName() As String
        Get
            Return _LayoutName
        End Get
    End Property

    ''' <summary>
    ''' This and the plain text properties below do no trimming or checking, so a setter's value
    ''' shows in its control exactly as given and a getter returns whatever the user typed.
    ''' </summary>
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

    Public Property Fax() As String
        Get
            Return txtFax.Text
        End Get
        Set(ByVal Value As String)
            txtFax.Text = Value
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

    Public Property Address() As String
        Get
            Return txtAddress.Text
        End Get
        Set(ByVal Value As String)
            txtAddress.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Unlike its neighbours, City goes through txtCity's SelectedText instead of Text, as LeadType
    ''' and Status do with their text buttons.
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
    ''' Gives the combo box's displayed text, so a value typed or set here need not be one of the
    ''' names added in the constructor.
    ''' </summary>
    Public Property ModuleType() As String
        Get
            Return cboModule.Text
        End Get
        Set(ByVal Value As String)
            cboModule.Text = Value
        End Set
    End Property
    Public Property LeadType() As String
        Get
            Return UiLeadTypeTextButton1.SelectedText
        End Get
        Set(ByVal Value As String)
            UiLeadTypeTextButton1.SelectedText = Value
        End Set
    End Property
    Public Property Status() As String
        Get
            Return UiSellerStatusTextButton1.SelectedText
        End Get
        Set(ByVal Value As String)
            UiSellerStatusTextButton1.SelectedText = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter converts EditValue with CDate and throws if the editor holds a value that cannot
    ''' be turned into a date.
    ''' </summary>
    Public Property CallDate() As Date
        Get
            Return CDate(txtCallDate.EditValue)
        End Get
        Set(ByVal Value As Date)
            ' Date.MinValue means no date here; for example, assigning Date.MinValue leaves
            ' whatever date the editor already showed.
            If Not Value.Equals(Date.MinValue) Then
                txtCallDate.EditValue = Value
            End If
        End Set
    End Property
    Public Property SellBy() As String
        Get
            Return txtSellBy.Text
        End Get
        Set(ByVal Value As String)
            txtSellBy.Text = Value
        End Set
    End Property

    Public Property SellingReason() As String
        Get
            Return txtSellingReason.Text
        End Get
        Set(ByVal Value As String)
            txtSellingReason.Text = Value
        End Set
    End Property


    ''' <summary>
    ''' Opens the layout control's own editor so the user can rearrange fields at run time.
    ''' </summary>
    Public Sub Customize()
        LayoutControl1.ShowCustomizationForm()
    End Sub

    ''' <summary>
    ''' SaveLayout and RestoreLayout pass the same LayoutName and LayoutControl1 to InterfaceLayout,
    ''' so RestoreLayout loads the arrangement stored under that key by SaveLayout.
    ''' </summary>
    Public Sub SaveLayout()
        InterfaceLayout.SaveLayout(LayoutName, LayoutControl1)
    End Sub

    Public Sub RestoreLayout()
        InterfaceLayout.RestoreLayout(LayoutName, LayoutControl1)
    End Sub
End Class
