''' <summary>
''' The surface of frmScript. A call script adds its fields, hidden, to LayoutControl1, and the user
''' brings them into view through the customization form.
''' </summary>
Public Class uiScript

    ''' <summary>
    ''' When False, the customization form is not shown and the layout's customization menu is off.
    ''' </summary>
    Public Property AllowCustomization() As Boolean
        Get
            Return LayoutControl1.AllowCustomizationMenu
        End Get
        Set(ByVal value As Boolean)
            LayoutControl1.AllowCustomizationMenu = value
        End Set
    End Property

    Public Sub ShowCustomizationForm()
        If AllowCustomization Then LayoutControl1.ShowCustomizationForm()
    End Sub

End Class
