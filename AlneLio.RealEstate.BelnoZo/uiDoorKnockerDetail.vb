' Shows and edits one door-knocker's details by exposing the form's text boxes as string
' properties and handing the area list to a nested area control. Add and remove requests go down
' to that nested control, and its click events come back up as this control's own events. The
' layout of the form is saved and restored under one fixed name.
Imports System.Windows.Forms
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses

Public Class uiDoorKnockerDetail
    Inherits uiDetailBase

    ''' <summary>
    ''' Parents subscribe to these events instead of reaching into child controls.
    ''' </summary>
    Public Event NameChanged(ByVal text As String)
    Public Event AreaAdded_Click(ByVal Area As AreaEntity)
    Public Event AreaRemoved_Click(ByVal Area As AreaEntity)

    ''' <summary>
    ''' SaveLayout and RestoreLayout both use this key, so they read and write the same stored
    ''' layout.
    ''' </summary>
    Private Const _LayoutName As String = "DoorknockerDetailLayout"
    Public ReadOnly Property LayoutName() As String
        Get
            Return _LayoutName
        End Get
    End Property

    ''' <summary>
    ''' None of these properties keeps its own field. Each one reads or writes the displayed control
    ''' directly, so a getter returns whatever is on screen at that moment.
    ''' </summary>
    Public Property RepID() As String
        Get
            Return txtDoorknockerID.Text
        End Get
        Set(ByVal value As String)
            txtDoorknockerID.Text = value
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

    Public Property Fax() As String
        Get
            Return txtFax.Text
        End Get
        Set(ByVal value As String)
            txtFax.Text = value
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
    ''' <summary>
    ''' Passes the collection straight through to the nested area control. Callers therefore get and
    ''' set whatever collection that control holds.
    ''' </summary>
    Public Property Area() As EntityCollection(Of AreaEntity)
        Get
            Return UiDoorKnockerArea1.AreaLocations
        End Get
        Set(ByVal value As EntityCollection(Of AreaEntity))
            UiDoorKnockerArea1.AreaLocations = value
        End Set
    End Property

    ''' <summary>
    ''' Layout changes made in this form stay only for the session unless SaveLayout is called
    ''' afterwards.
    ''' </summary>
    Public Sub Customize()
        LayoutControl1.ShowCustomizationForm()
    End Sub

    ''' <summary>
    ''' Delegates to the nested control. A resulting click event returns through the handler below
    ''' that raises AreaAdded_Click.
    ''' </summary>
    Public Sub AddArea()
        UiDoorKnockerArea1.AddArea()
    End Sub

    Public Sub RemoveArea()
        UiDoorKnockerArea1.RemoveArea()
    End Sub

    Private Sub UiName1_NameChange(ByVal text As String)
        RaiseEvent NameChanged(text)
    End Sub

    ''' <summary>
    ''' Stores the current arrangement of LayoutControl1 under LayoutName for a later RestoreLayout.
    ''' </summary>
    Public Sub SaveLayout()
        InterfaceLayout.SaveLayout(LayoutName, LayoutControl1)
    End Sub

    ''' <summary>
    ''' Brings back the arrangement last stored by SaveLayout under the same name.
    ''' </summary>
    Public Sub RestoreLayout()
        InterfaceLayout.RestoreLayout(LayoutName, LayoutControl1)
    End Sub

    ''' <summary>
    ''' Re-raises the nested control's event unchanged, passing the same AreaEntity on to this
    ''' control's subscribers.
    ''' </summary>
    Private Sub UiDoorKnockerArea1_AreaAdded_Click(ByVal Area As AreaEntity) Handles UiDoorKnockerArea1.AreaAdded_Click
        RaiseEvent AreaAdded_Click(Area)
    End Sub

    ''' <summary>
    ''' The nested control's RemoveArea_Click surfaces here under a different name,
    ''' AreaRemoved_Click, so subscribers must use that name.
    ''' </summary>
    Private Sub UiDoorKnockerArea1_RemoveArea_Click(ByVal Area As AreaEntity) Handles UiDoorKnockerArea1.RemoveArea_Click
        RaiseEvent AreaRemoved_Click(Area)
    End Sub
End Class
