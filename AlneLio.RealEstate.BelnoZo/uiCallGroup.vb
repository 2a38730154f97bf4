''' <summary>
''' Behaviour comes from uiCalls; this class only adds designer layout.
''' </summary>
Public Class uiCallGroup

#Region "Initialization"

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

End Class
