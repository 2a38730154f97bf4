''' <summary>
''' Common base of the detail panels that the detail forms host: each panel adds its own layout
''' control and the properties its form reads and writes.
''' </summary>
Public Class uiDetailBase

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
