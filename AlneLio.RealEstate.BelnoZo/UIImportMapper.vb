Public Class UIImportMapper

    Public Event ImportButtonClicked(ByVal sender As Object, ByVal e As System.EventArgs)

    Private _ImportList As New ImportItemCollection

    Public Property ImportList() As ImportItemCollection
        Get
            Return _ImportList
        End Get
        Set(ByVal value As ImportItemCollection)
            _ImportList = value
            If Me.Created AndAlso _ImportList IsNot Nothing Then _ImportList.BoundDataGrid(Me.GridControl1)
        End Set
    End Property

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        ' Forwards the button as sender, not this control.
        RaiseEvent ImportButtonClicked(sender, e)
    End Sub

    Private Sub UIImportMapper_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The grid is bound here when the control loads; a list assigned to ImportList later is
        ' bound by the property setter.
        ImportList.BoundDataGrid(Me.GridControl1)
    End Sub

    Private Sub cbMap_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbMap.SelectedValueChanged

    End Sub
End Class
