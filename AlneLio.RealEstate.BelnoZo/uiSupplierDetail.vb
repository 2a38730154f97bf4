' Presents a supplier's contact details as a panel built on uiDetailBase. Each string property
' reads or writes one input control directly, so the panel holds no separate copy of the data and
' callers see edits at once. Area handling is passed to the embedded UiSupplierArea1: Area exposes
' its collection, AddArea and RemoveArea call into it, and its add and remove events are raised
' again to this panel's own listeners. The user can rearrange LayoutControl1, and that arrangement
' is saved or restored under one fixed layout name.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses

Public Class uiSupplierDetail
    Inherits uiDetailBase
#Region " Account Help "

    Public Event NameChanged(ByVal text As String)

    ''' <summary>
    ''' These area events are raised again from UiSupplierArea1, so owners of this panel need not
    ''' reach into the child control. The area entity is passed on unchanged.
    ''' </summary>
    Public Event AreaAdded_Click(ByVal Area As AreaEntity)
    Public Event AreaRemoved_Click(ByVal Area As AreaEntity)
    ''' <summary>
    ''' SaveLayout and RestoreLayout store and look up this panel's layout under this key. Changing
    ''' it would leave layouts already saved under the old name unread.
    ''' </summary>
    Private Const _LayoutName As String = "SupplierDetailLayout"
#End Region

#Region " Refs "

#Region " Public Managed Properties "

#End Region

#Region " Public Properties "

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

    Public Property ContactName() As String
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
    ''' Reads and writes UiSupplierArea1.AreaLocations directly. This panel keeps no area list of
    ''' its own, so whatever is assigned here is what the child control holds.
    ''' </summary>
    Public Property Area() As EntityCollection(Of AreaEntity)
        Get
            Return UiSupplierArea1.AreaLocations
        End Get
        Set(ByVal Value As EntityCollection(Of AreaEntity))
            UiSupplierArea1.AreaLocations = Value
        End Set
    End Property

    Public Property Website() As String
        Get
            Return txtWebsite.Text
        End Get
        Set(ByVal value As String)
            txtWebsite.Text = value
        End Set
    End Property

    ''' <summary>
    ''' AddArea and RemoveArea only forward to UiSupplierArea1, which owns the area list and decides
    ''' which area is affected.
    ''' </summary>
    Public Sub AddArea()
        UiSupplierArea1.AddArea()
    End Sub
    Public Sub RemoveArea()
        UiSupplierArea1.RemoveArea()
    End Sub

    Private Sub UiName1_NameChange(ByVal text As String)
        RaiseEvent NameChanged(text)
    End Sub

#End Region

    ''' <summary>
    ''' Opens the layout editor for LayoutControl1. Nothing in this panel saves the resulting
    ''' arrangement until SaveLayout is called.
    ''' </summary>
    Public Sub Customize()
        LayoutControl1.ShowCustomizationForm()
    End Sub

    Public Sub SaveLayout()
        InterfaceLayout.SaveLayout(_LayoutName, LayoutControl1)
    End Sub

    ''' <summary>
    ''' Reads back the layout that SaveLayout wrote under the same _LayoutName, so the two must keep
    ''' sharing that key.
    ''' </summary>
    Public Sub RestoreLayout()
        InterfaceLayout.RestoreLayout(_LayoutName, LayoutControl1)
    End Sub

    Private Sub UiSupplierArea1_AreaAdded_Click(ByVal Area As AreaEntity) Handles UiSupplierArea1.AreaAdded_Click
        RaiseEvent AreaAdded_Click(Area)
    End Sub

    ''' <summary>
    ''' The child's RemoveArea_Click is raised again here as AreaRemoved_Click, so listeners of this
    ''' panel subscribe under that name, not the child's.
    ''' </summary>
    Private Sub UiSupplierArea1_RemoveArea_Click(ByVal Area As AreaEntity) Handles UiSupplierArea1.RemoveArea_Click
        RaiseEvent AreaRemoved_Click(Area)
    End Sub

#End Region

#Region " Methods "

#End Region

End Class
