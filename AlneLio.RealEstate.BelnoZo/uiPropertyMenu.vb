''' <summary>
''' Five image buttons, each named by the label placed below it.
''' </summary>
Public Class uiPropertyMenu

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
