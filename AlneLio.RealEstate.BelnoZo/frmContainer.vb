Public Class frmContainer

    Friend WithEvents frmManager As frmDetail

#Region " Constructors "

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal DetailForm As Form)
        InitializeComponent()
        ' Throws InvalidCastException unless the form passed in is a frmDetail.
        frmManager = CType(DetailForm, frmDetail)
        ' Makes the detail form a tabbed child of this window.
        frmManager.MdiParent = Me
    End Sub

#End Region

#Region " Methods "

    Public Sub CloseForm(ByVal sender As Object)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Showing the detail form shows this window too, so a detail form shown alone is not left
    ''' inside a hidden container.
    ''' </summary>
    Private Sub frmManager_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles frmManager.VisibleChanged
        If Not Me.Visible AndAlso Not Me.Disposing AndAlso Not Me.IsDisposed Then Me.Show()
    End Sub

#End Region

End Class
