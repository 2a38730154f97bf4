' Shows a grid of report entities so the user can pick one or several, and returns the choice
' through SelectedReport or SelectedReports once Select sets DialogResult to OK. The collection
' passed in is the one loaded and bound, so both properties read rows from that same instance.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.EntityCollections
Imports AlneLio.RealEstate.Data.RelationClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports DevExpress.XtraEditors

Public Class dlgReportSelection

    Private Reports As IEntityCollection2

    Public Sub New(ByVal items As IEntityCollection2)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Reports = items
        ' The database call gets the caller's own collection before binding, so the grid and
        ' SelectedReports share this instance.
        Database.GetCollection(Reports)
        GridControl1.DataSource = Reports


    End Sub

    Public ReadOnly Property SelectedReport() As IEntity2
        Get

            If Me.GridView1.SelectedRowsCount = 0 Then Return Nothing

            ' This returns the focused row, which need not be one of the selected rows, because
            ' the guard above only checks that at least one row is selected.
            Return Me.GridView1.GetRow(Me.GridView1.FocusedRowHandle)


        End Get
    End Property

    Public ReadOnly Property SelectedReports() As IEntityCollection2
        Get

            If Me.GridView1.SelectedRowsCount = 0 Then Return Nothing

            ' Using the source collection's factory keeps the result the same entity type as
            ' Reports.
            Dim results As New EntityCollection(Reports.EntityFactoryToUse)


            For i As Integer = 0 To Me.GridView1.SelectedRowsCount - 1
                ' GetSelectedRows yields row handles, and GetRow maps each handle back to its
                ' bound entity.
                results.Add(Me.GridView1.GetRow(Me.GridView1.GetSelectedRows(i)))
            Next


            Return results


        End Get
    End Property

    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Me.Close()
    End Sub

    Private Sub itmSelect_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSelect.ItemClick
        ' Setting DialogResult closes a modal dialog with OK, whereas itmClose closes it without
        ' setting OK.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
