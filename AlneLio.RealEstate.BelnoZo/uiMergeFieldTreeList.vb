''' <summary>
''' User control around a tree list that raises Text_Doubleclicked with the first-column display
''' text of the focused node when the tree is double-clicked, and raises nothing if no node is
''' focused. FieldTree exposes the inner tree so callers can fill it.
''' </summary>
Public Class uiMergeFieldTreeList
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Event Text_Doubleclicked(ByVal text As String)


    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    Public Property FieldTree() As DevExpress.XtraTreeList.TreeList
        Get
            Return TreeList1
        End Get
        Set(ByVal Value As DevExpress.XtraTreeList.TreeList)
            TreeList1 = Value

        End Set
    End Property

    Private Sub TreeList1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeList1.DoubleClick
        If Not TreeList1.FocusedNode Is Nothing Then
            RaiseEvent Text_Doubleclicked(TreeList1.FocusedNode.GetDisplayText(0))
        End If
    End Sub

End Class
