Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Public Class dlgProgress
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Property ProgressText() As String
        Get
            Return lblMessage.Text
        End Get
        Set(ByVal value As String)
            lblMessage.Text = value
        End Set
    End Property
    Public Property LabelPosition() As HorzAlignment
        Get
            Return lblMessage.Appearance.TextOptions.HAlignment
        End Get
        Set(ByVal value As HorzAlignment)
            lblMessage.Appearance.TextOptions.HAlignment = value
        End Set
    End Property
    Public Sub StartProgress()
        ' Blocks the caller until the form closes. The form has no border and this class has no
        ' close method, so closing must be done elsewhere.
        MyBase.ShowDialog()
    End Sub
End Class
