Imports DevExpress.Utils

Public Class dlgProgress

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Property ProgressText() As String
        Get
            Return lblMessage.Text
        End Get
        Set(ByVal Value As String)
            ' Text longer than the label's fixed width is clipped, not wrapped.
            lblMessage.Text = Value
        End Set
    End Property

    Property LabelPosition() As HorzAlignment
        Get
            Return Me.lblMessage.Appearance.TextOptions.HAlignment
        End Get
        Set(ByVal Value As HorzAlignment)
            Me.lblMessage.Appearance.TextOptions.HAlignment = Value
        End Set
    End Property


    Sub StartProgress()

        ' Blocks until the form closes; with no border or control box, only code can close it.
        Me.ShowDialog()

    End Sub

End Class
