' Grid of area entities bound to a collection it creates, which callers can replace through
' AreaLocations. Adding opens an area selection dialog, and each pick it reports is forwarded to
' the overridable AreaSelected hook, so subclasses decide what a pick means. Removing asks for
' confirmation, then takes every selected row out of the collection and raises RemoveArea_Click
' once per row.
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Public Class uiAreaList

    Public Event RemoveArea_Click(ByVal Area As AlneLio.RealEstate.Data.EntityClasses.AreaEntity)

    Private Locations As EntityCollection(Of AlneLio.RealEstate.Data.EntityClasses.AreaEntity)

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Locations = New EntityCollection(Of AlneLio.RealEstate.Data.EntityClasses.AreaEntity)

        Me.GridControl1.DataSource = Locations

    End Sub

    Public Property AreaLocations() As EntityCollection(Of AlneLio.RealEstate.Data.EntityClasses.AreaEntity)
        Get
            Return Locations
        End Get
        Set(ByVal value As EntityCollection(Of AlneLio.RealEstate.Data.EntityClasses.AreaEntity))
            ' A Nothing value keeps the current collection, yet the grid is still rebound and the
            ' collection made editable.
            If Not value Is Nothing Then
                Locations = value
            End If
            If Not Locations Is Nothing Then
                Locations.IsReadOnly = False
            End If
            Me.GridControl1.DataSource = Locations
        End Set
    End Property

    Public Sub AddArea()
        dlgArea.ShowDialog()
    End Sub

    Public Sub RemoveArea()

        If DevExpress.XtraEditors.XtraMessageBox.Show("Are you sure you want to remove the selected Area(s)?", "Delete Confirmation", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Dim i As Integer
            Dim DataCollection As EntityCollection
            DataCollection = New EntityCollection

            ' Selected rows are gathered before any removal, so the second loop works from a fixed
            ' list rather than the live selection; two selected rows give two removals and two
            ' RemoveArea_Click events.
            For i = 0 To GridView1.SelectedRowsCount - 1
                DataCollection.Add(GridView1.GetRow(Me.GridView1.GetSelectedRows()(i)))
            Next
            For i = 0 To DataCollection.Count - 1
                Me.Locations.Remove(DataCollection(i))
                RaiseEvent RemoveArea_Click(DataCollection(i))
            Next
            GridView1.ClearSelection()
            GridView1.DeleteSelectedRows()
        End If


    End Sub

#Region "Area Selection"

    Protected WithEvents dlgArea As New dlgAreaSelection

    ''' <summary>
    ''' Empty here; overriding classes receive each area picked in dlgArea.
    ''' </summary>
    Protected Overridable Sub AreaSelected(ByVal Area As AlneLio.RealEstate.Data.EntityClasses.AreaEntity)

    End Sub

    Private Sub dlgArea_Item_Selected(ByVal Item As AlneLio.RealEstate.Data.EntityClasses.AreaEntity) Handles dlgArea.Item_Selected
        AreaSelected(Item)
    End Sub

#End Region

End Class
