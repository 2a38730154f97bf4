Imports DevExpress.XtraBars

Public Class CallFormColorPopup
    Inherits ColorPopup

    Private main As frmCall

    Public Sub New(ByVal container As PopupControlContainer, ByVal parent As frmCall)
        MyBase.New(container)
        Me.main = parent
    End Sub

    ''' <summary>
    ''' Closes the popup first, then applies the picked colour as the font colour of the call form's
    ''' text control.
    ''' </summary>
    Protected Overrides Sub OnEnterColor(ByVal clr As Color)
        Me.container.HidePopup()
        Me.main.UiTextControl1.FontColor = clr
    End Sub

End Class
