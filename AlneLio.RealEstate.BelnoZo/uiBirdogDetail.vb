' A detail panel that shows a contact record and lets callers read or set each field as a string
' through properties that go straight to the form's controls, with no buffering or validation. The
' panel keeps no area list of its own: the area collection, adding and removing all belong to the
' embedded UiBirdogArea1. That control's add and remove events are raised again here under this
' panel's own event names. Screen layout is saved and restored through InterfaceLayout under one
' fixed name.
Imports AlneLio.RealEstate.BelnoZo.InterfaceClasses

Public Class uiBirdogDetail
    Inherits uiDetailBase


#Region "Events"

    ''' <summary>
    ''' Raised by UiName1_NameChange, which passes the text on unchanged.
    ''' </summary>
    Public Event NameChanged(ByVal text As String)
#End Region


#Region "Base Overrides"
   
    ''' <summary>
    ''' Layout name used by the Layout Control
    ''' </summary>
    ''' <remarks></remarks>
    Private Const _LayoutName As String = "BirdogDetailLayout"

#End Region

#Region "Public Properties"
    ''' <summary>
    ''' Returns the layout name for this form
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property LayoutName() As String
        Get
            ' The key is a constant shared by every instance, so all panels of this type save to
            ' and restore from the same stored layout.
            Return _LayoutName
        End Get
    End Property


    Public Property RepID() As String
        Get
            Return Me.txtRepID.Text
        End Get
        Set(ByVal value As String)
            txtRepID.Text = value
        End Set
    End Property

    Public Property FullName() As String
        Get
            Return Me.txtFullName.Text
        End Get
        Set(ByVal value As String)
            Me.txtFullName.Text = value
        End Set
    End Property

    Public Property FirstName() As String
        Get
            Return Me.txtFirstName.Text
        End Get
        Set(ByVal value As String)
            Me.txtFirstName.Text = value
        End Set
    End Property

    Public Property LastName() As String
        Get
            Return Me.txtLastName.Text
        End Get
        Set(ByVal value As String)
            Me.txtLastName.Text = value
        End Set
    End Property

    Public Property Phone() As String
        Get
            Return Me.txtPhone.Text
        End Get
        Set(ByVal value As String)
            Me.txtPhone.Text = value
        End Set
    End Property

    Public Property WorkPhone() As String
        Get
            Return Me.txtWork.Text
        End Get
        Set(ByVal value As String)
            Me.txtWork.Text = value
        End Set
    End Property

    Public Property Fax() As String
        Get
            Return Me.txtFax.Text
        End Get
        Set(ByVal value As String)
            Me.txtFax.Text = value
        End Set
    End Property

    Public Property Mobile() As String
        Get
            Return Me.txtMobile.Text
        End Get
        Set(ByVal value As String)
            Me.txtMobile.Text = value
        End Set
    End Property

    Public Property Address() As String
        Get
            Return Me.txtAddress.Text
        End Get
        Set(ByVal value As String)
            Me.txtAddress.Text = value
        End Set
    End Property

    Public Property City() As String
        Get
            ' Unlike the other string properties, City reads and writes the control's SelectedText
            ' rather than its Text, so the value it returns depends on what is currently selected
            ' in that control.
            Return Me.txtCity.SelectedText
        End Get
        Set(ByVal value As String)
            Me.txtCity.SelectedText = value
        End Set
    End Property

    Public Property State() As String
        Get
            Return Me.txtState.Text
        End Get
        Set(ByVal value As String)
            Me.txtState.Text = value
        End Set
    End Property

    Public Property Zip() As String
        Get
            Return Me.txtZip.Text
        End Get
        Set(ByVal value As String)
            Me.txtZip.Text = value
        End Set
    End Property

    Public Property Email() As String
        Get
            Return Me.txtEmail.Text
        End Get
        Set(ByVal value As String)
            Me.txtEmail.Text = value
        End Set
    End Property

    Public Property Area() As Data.HelperClasses.EntityCollection(Of Data.EntityClasses.AreaEntity)
        Get
            ' The getter returns the embedded control's collection itself, and the setter hands
            ' the given collection to that control.
            Return UiBirdogArea1.AreaLocations
        End Get
        Set(ByVal value As Data.HelperClasses.EntityCollection(Of Data.EntityClasses.AreaEntity))
            UiBirdogArea1.AreaLocations = value
        End Set
    End Property
#End Region


#Region "Public Methods"
    Public Sub AddArea()
        ' Adding is done entirely by the embedded area control.
        UiBirdogArea1.AddArea()
    End Sub

    Public Sub RemoveArea()
        UiBirdogArea1.RemoveArea()
    End Sub

    Private Sub UiName1_NameChange(ByVal text As String)
        RaiseEvent NameChanged(text)
    End Sub

    Public Sub Customize()
        ' Customize, SaveLayout and RestoreLayout all work on LayoutControl1.
        LayoutControl1.ShowCustomizationForm()
    End Sub

    Public Sub SaveLayout()
        ' Uses LayoutName as the key, so RestoreLayout reads back whatever this call stored.
        InterfaceLayout.SaveLayout(LayoutName, LayoutControl1)
    End Sub

    Public Sub RestoreLayout()
        InterfaceLayout.RestoreLayout(LayoutName, LayoutControl1)
    End Sub
#End Region


   
    ''' <summary>
    ''' These events carry the embedded control's add and remove notifications outward, so a handler
    ''' needs to attach only to this panel. AreaRemoved_Click is raised from that control's
    ''' RemoveArea_Click event.
    ''' </summary>
    Public Event AreaAdded_Click(ByVal Area As Data.EntityClasses.AreaEntity)
    Public Event AreaRemoved_Click(ByVal Area As Data.EntityClasses.AreaEntity)


    ''' <summary>
    ''' The Handles clause connects this to UiBirdogArea1 automatically, and the AreaEntity is
    ''' passed through unchanged.
    ''' </summary>
    Private Sub UiBirdogArea1_AreaAdded_Click(ByVal Area As Data.EntityClasses.AreaEntity) Handles UiBirdogArea1.AreaAdded_Click
        RaiseEvent AreaAdded_Click(Area)
    End Sub

    Private Sub UiBirdogArea1_RemoveArea_Click(ByVal Area As Data.EntityClasses.AreaEntity) Handles UiBirdogArea1.RemoveArea_Click
        RaiseEvent AreaRemoved_Click(Area)
    End Sub

End Class
