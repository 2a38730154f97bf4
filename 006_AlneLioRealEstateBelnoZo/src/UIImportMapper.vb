Public Class UIImportMapper

    Public Event ImportButtonClicked(ByVal sender As Object, ByVal e As System.EventArgs)

    Private _ImportList As New ImportItemCollection

    Public Property ImportList() As ImportItemCollection
        Get
            Return _ImportList
        End Get
        Set(ByVal value As ImportItemCollection)
            _ImportList = value
        End Set
    End Property

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        ' Forwards the button as sender, not this control.
        RaiseEvent ImportButtonClicked(sender, e)
    End Sub

    Private Sub UIImportMapper_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid is bound only here, so a list assigned to ImportList after the control loads is
        ' not shown.
        ImportList.BoundDataGrid(Me.GridControl1)
    End Sub

    Private Sub cbMap_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMap.SelectedValueChanged

    End Sub
End Class
