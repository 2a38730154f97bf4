Public Class frmContainer

    Private WithEvents frm As frmDetail

#Region " Constructors "

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal DetailForm As Form)
        InitializeComponent()
        ' Throws InvalidCastException unless the form passed in is a frmDetail.
        frm = CType(DetailForm, frmDetail)
        ' Makes the detail form a tabbed child of this window.
        frm.MdiParent = Me
    End Sub

#End Region

#Region " Methods "

    Public Sub CloseForm(ByVal sender As Object)
        Me.Close()
    End Sub

#End Region

End Class
