Imports DevExpress.XtraBars

Public Class TemplateColorPopup
    Inherits ColorPopup

    Private main As frmTemplate

    Public Sub New(ByVal container As PopupControlContainer, ByVal parent As frmTemplate)
        MyBase.New(container)
        Me.main = parent
    End Sub

    ''' <summary>
    ''' Closes the popup first, then applies the picked colour as the font colour of the template
    ''' form's text control.
    ''' </summary>
    Protected Overrides Sub OnEnterColor(ByVal clr As Color)
        Me.container.HidePopup()
        Me.main.UiTextControl1.FontColor = clr
    End Sub

End Class
