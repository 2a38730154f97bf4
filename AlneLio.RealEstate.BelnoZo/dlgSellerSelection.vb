''' <summary>
''' Lets the user pick one or more sellers from a grid. Every seller is loaded when the dialog is
''' constructed, and the selected rows are read back through SelectedSellers.
''' </summary>
Public Class dlgSellerSelection
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Try
            Entities = New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.SellerEntity)
            ' If loading fails, the error text is shown and construction still completes.
            Database.GetCollection(Entities)
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Error Retrieving Data")
        End Try

    End Sub

    Public ReadOnly Property SelectedSellers() As Data.HelperClasses.EntityCollection(Of Data.EntityClasses.SellerEntity)
        Get
            ' An empty selection returns Nothing rather than an empty collection, so callers must
            ' check for it.
            If GridView1.SelectedRowsCount = 0 Then
                Return Nothing
            End If
            Dim ec As New Data.HelperClasses.EntityCollection(Of Data.EntityClasses.SellerEntity)
            For i As Integer = 0 To GridView1.SelectedRowsCount - 1
                ' GetSelectedRows gives grid row handles, and GetRow maps each handle back to its
                ' bound SellerEntity.
                ec.Add(CType(GridView1.GetRow(GridView1.GetSelectedRows()(i)), Data.EntityClasses.SellerEntity))
            Next
            Return ec
        End Get
    End Property
End Class
