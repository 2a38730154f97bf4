Imports SD.LLBLGen.Pro.ORMSupportClasses

''' <summary>
''' Base of the pick-list dialogs: a grid over Entities with Select and Close on the menu bar.
''' Select (or a double-click on a row) raises Item_Selected with the focused row and closes the
''' dialog with OK; subclasses add columns and read their selected rows after OK.
''' </summary>
Public Class dlgSelectionBase

#Region "Class Member Declarations"
    Private _Entities As IEntityCollection2
#End Region

#Region "Events"
    Public Event Item_Selected(ByVal Item As IEntity2)
#End Region

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region "Properties"
    ''' <summary>
    ''' The rows offered; setting it binds the grid to the collection.
    ''' </summary>
    Public Property Entities() As IEntityCollection2
        Get
            Return _Entities
        End Get
        Set(ByVal value As IEntityCollection2)
            _Entities = value
            GridControl1.DataSource = _Entities
        End Set
    End Property
#End Region

#Region "Selection"
    ''' <summary>
    ''' Nothing is raised for a Nothing item (no focused row); the dialog still closes with OK so
    ''' the caller's own Nothing checks apply.
    ''' </summary>
    Protected Sub SelectItem(ByVal Item As IEntity2)
        If Not Item Is Nothing Then RaiseEvent Item_Selected(Item)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Function FocusedItem() As IEntity2
        Return TryCast(GridView1.GetRow(GridView1.FocusedRowHandle), IEntity2)
    End Function

    Private Sub itmSelect_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSelect.ItemClick
        SelectItem(FocusedItem())
    End Sub

    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Me.Close()
    End Sub

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        SelectItem(FocusedItem())
    End Sub
#End Region

End Class
