' Presents a team member's detail panel to its host form as plain string properties, plus an area
' collection, with no copy of any value kept in the class. The area list and its add and remove
' actions are passed straight to UiContactLocation1, and that control's click events come back
' through two private handlers, which raise this control's own events. The panel arrangement is
' saved and restored through InterfaceLayout under a single fixed key. A host reads the properties
' after editing, subscribes to the two area events and calls SaveLayout and RestoreLayout to keep
' the user's arrangement.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

''' <summary>
''' Detail panel of a team member: contact fields, profession and service areas. Every property
''' reads and writes its editor directly.
''' </summary>
Public Class uiTeamDetail

#Region "Events"
    ''' <summary>
    ''' Re-raise the area control's clicks to the host form with the same AreaEntity argument.
    ''' </summary>
    Public Event AreaAdded_Click(ByVal Area As AreaEntity)
    ''' <summary>
    ''' Raised from the location control's RemoveArea_Click, so the host subscribes under this name
    ''' and not the inner control's name.
    ''' </summary>
    Public Event AreaRemoved_Click(ByVal Area As AreaEntity)
#End Region

    ''' <summary>
    ''' Layout name used by the Layout Control
    ''' </summary>
    Private Const _LayoutName As String = "TeamDetailLayout"

#Region "Public Properties"
    Public ReadOnly Property LayoutName() As String
        Get
            ' SaveLayout and RestoreLayout only address the same stored layout while this constant
            ' is unchanged. A renamed key makes RestoreLayout look somewhere other than where
            ' earlier saves went.
            Return _LayoutName
        End Get
    End Property

    Public Property Company() As String
        Get
            Return txtCompany.Text
        End Get
        Set(ByVal value As String)
            txtCompany.Text = value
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

    Public Property Address() As String
        Get
            Return txtAddress.Text
        End Get
        Set(ByVal value As String)
            txtAddress.Text = value
        End Set
    End Property

    ''' <summary>
    ''' A pick-list button, so this goes through SelectedText rather than Text.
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

    Public Property Phone() As String
        Get
            Return txtPhone.Text
        End Get
        Set(ByVal value As String)
            txtPhone.Text = value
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
            Return txtWebsite.Text
        End Get
        Set(ByVal value As String)
            txtWebsite.Text = value
        End Set
    End Property

    ''' <summary>
    ''' A pick-list button, so this goes through SelectedText rather than Text.
    ''' </summary>
    Public Property Profession() As String
        Get
            ' The value goes through the pick-list control's SelectedText. A host that sets it
            ' therefore depends on how that control treats text, not on a plain text box.
            Return UiProfessionTextButton1.SelectedText
        End Get
        Set(ByVal value As String)
            UiProfessionTextButton1.SelectedText = value
        End Set
    End Property

    ''' <summary>
    ''' Hands the collection straight to and from UiContactLocation1.AreaLocations.
    ''' </summary>
    Public Property Area() As EntityCollection(Of AreaEntity)
        Get
            ' The caller receives the location control's own collection object, so edits made on
            ' either side are seen by both.
            Return UiContactLocation1.AreaLocations
        End Get
        Set(ByVal value As EntityCollection(Of AreaEntity))
            UiContactLocation1.AreaLocations = value
        End Set
    End Property
#End Region

#Region "Public Methods"
    Public Sub AddArea()
        ' Any AreaAdded_Click that the location control raises in response reaches the host
        ' through the handler at the bottom of this class.
        UiContactLocation1.AddArea()
    End Sub

    Public Sub RemoveArea()
        UiContactLocation1.RemoveArea()
    End Sub

    Public Sub Customize()
        ' Unlike uiScript.ShowCustomizationForm, this opens the form without checking
        ' AllowCustomizationMenu first.
        LayoutControl1.ShowCustomizationForm()
    End Sub

    ''' <summary>
    ''' SaveLayout and RestoreLayout both key on LayoutName.
    ''' </summary>
    Public Sub SaveLayout()
        ' Stores LayoutControl1's current arrangement, including any changes made through
        ' Customize.
        InterfaceLayout.SaveLayout(LayoutName, LayoutControl1)
    End Sub

    Public Sub RestoreLayout()
        ' LayoutControl1 must already exist, so this is only useful after the designer's
        ' InitializeComponent has built it.
        InterfaceLayout.RestoreLayout(LayoutName, LayoutControl1)
    End Sub
#End Region

    Private Sub UiContactLocation1_AreaAdded_Click(ByVal Area As AreaEntity) Handles UiContactLocation1.AreaAdded_Click
        ' The same AreaEntity instance is passed on unchanged, so the host can act on the exact
        ' row the location control reported.
        RaiseEvent AreaAdded_Click(Area)
    End Sub

    Private Sub UiContactLocation1_RemoveArea_Click(ByVal Area As AreaEntity) Handles UiContactLocation1.RemoveArea_Click
        RaiseEvent AreaRemoved_Click(Area)
    End Sub

End Class
