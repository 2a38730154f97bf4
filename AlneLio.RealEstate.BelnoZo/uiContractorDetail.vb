' Presents a contractor's details as a panel whose string properties read and write its text boxes
' and selector controls, so callers never touch the controls directly. Area locations are held by
' the UiContractorArea1 child control: AddArea and RemoveArea pass straight to it, and its click
' events come back out as this control's AreaAdded_Click and AreaRemoved_Click. SaveLayout and
' RestoreLayout both use LayoutName with LayoutControl1, so a saved arrangement is found again on
' restore.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Public Class uiContractorDetail
    Inherits uiDetailBase

#Region " Events "
    Public Event NameChanged(ByVal text As String)
    Public Event AreaAdded_Click(ByVal Area As AreaEntity)
    Public Event AreaRemoved_Click(ByVal Area As AreaEntity)

#End Region

#Region " Variables "
    ''' <summary>
    ''' Shared key for saving and restoring the layout; renaming it means layouts stored under the
    ''' old key are no longer restored.
    ''' </summary>
    Const _LayoutName As String = "ContractorDetailLayout"
#End Region

#Region " Properties "
    Public ReadOnly Property LayoutName() As String
        Get
            Return _LayoutName
        End Get
    End Property

    Public Property Company() As String
        Get
            Return txtCompany.Text
        End Get
        Set(ByVal Value As String)
            txtCompany.Text = Value
        End Set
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
    ''' Unlike the other address fields, City goes through SelectedText of txtCity instead of Text,
    ''' so it yields whatever that control reports as its selection.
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

    ''' <summary>
    ''' Passes straight through to UiContractorArea1.AreaLocations; this class keeps no field of its
    ''' own, so reads always reflect the child control's current value.
    ''' </summary>
    Public Property Area() As EntityCollection(Of AreaEntity)
        Get
            Return UiContractorArea1.AreaLocations
        End Get
        Set(ByVal value As EntityCollection(Of AreaEntity))
            UiContractorArea1.AreaLocations = value
        End Set
    End Property

    Public Property LicenseNumber() As String
        Get
            Return txtLicenseNumber.Text
        End Get
        Set(ByVal Value As String)
            txtLicenseNumber.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' ContractorType and LeadType both use SelectedText of their text-button controls, so the
    ''' string set here must match what those controls can select.
    ''' </summary>
    Public Property ContractorType() As String
        Get
            Return UiContractorTypeTextButton1.SelectedText
        End Get
        Set(ByVal Value As String)
            UiContractorTypeTextButton1.SelectedText = Value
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

    Public Property Website() As String
        Get
            Return txtWebsite.Text
        End Get
        Set(ByVal Value As String)
            txtWebsite.Text = Value
        End Set
    End Property

#End Region

#Region " Methods "
    ''' <summary>
    ''' Opens the layout control's customization form so fields can be rearranged; the new
    ''' arrangement is stored only when SaveLayout is called.
    ''' </summary>
    Public Sub Customize()
        LayoutControl1.ShowCustomizationForm()
    End Sub

    ''' <summary>
    ''' Delegates to the area control; this class does not change the collection itself.
    ''' </summary>
    Public Sub AddArea()
        UiContractorArea1.AddArea()
    End Sub

    Public Sub RemoveArea()
        UiContractorArea1.RemoveArea()
    End Sub

    ''' <summary>
    ''' Relays the text unchanged as NameChanged; with no Handles clause it runs only when attached
    ''' through AddHandler.
    ''' </summary>
    Private Sub UiName1_NameChange(ByVal text As String)
        RaiseEvent NameChanged(text)
    End Sub

    ''' <summary>
    ''' Stores LayoutControl1's arrangement under LayoutName, the same key RestoreLayout reads back.
    ''' </summary>
    Public Sub SaveLayout()
        InterfaceLayout.SaveLayout(LayoutName, LayoutControl1)
    End Sub

    Public Sub RestoreLayout()
        InterfaceLayout.RestoreLayout(LayoutName, LayoutControl1)
    End Sub

    ''' <summary>
    ''' Re-raises the child's add click with the same entity, so a host needs to subscribe only to
    ''' this control.
    ''' </summary>
    Private Sub UiContractorArea1_AreaAdded_Click(ByVal Area As AreaEntity) Handles UiContractorArea1.AreaAdded_Click
        RaiseEvent AreaAdded_Click(Area)
    End Sub

    ''' <summary>
    ''' The child's RemoveArea_Click is exposed under the different name AreaRemoved_Click, carrying
    ''' the same entity.
    ''' </summary>
    Private Sub UiContractorArea1_RemoveArea_Click(ByVal Area As AreaEntity) Handles UiContractorArea1.RemoveArea_Click
        RaiseEvent AreaRemoved_Click(Area)
    End Sub
#End Region

End Class
