''' <summary>
''' Common base of the small modal dialogs (search, detail and pick dialogs): a fixed, centred
''' window without taskbar button; each dialog adds its own editors and OK/Cancel buttons.
''' </summary>
Public Class dlgBase

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

End Class
