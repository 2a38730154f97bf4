' Shows the letter templates from the database in a grid and lets the caller read the chosen
' template or templates once the dialog returns OK.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Public Class dlgCampaignLetterSelection
    Private Letters As New EntityCollection(Of LettertemplateEntity)

    Public Sub New()
        InitializeComponent()
        ' Fills the collection before binding it, so the grid shows the loaded templates.
        Database.GetCollection(Letters)
        GridControl1.DataSource = Letters
    End Sub

    Public ReadOnly Property SelectedLetter As LettertemplateEntity
        Get
            ' Returns Nothing when no row is selected; otherwise returns the focused row, which
            ' may not be one of the selected rows.
            If GridView1.SelectedRowsCount = 0 Then Return Nothing
            Return GridView1.GetRow(GridView1.FocusedRowHandle)
        End Get
    End Property

    Public ReadOnly Property SelectedLetters As EntityCollection(Of LettertemplateEntity)
        Get
            ' Callers get Nothing, not an empty collection, when no row is selected.
            If GridView1.SelectedRowsCount = 0 Then Return Nothing

            Dim col As New EntityCollection(Of LettertemplateEntity)

            For i As Integer = 0 To GridView1.SelectedRowsCount - 1
                col.Add(GridView1.GetRow(GridView1.GetSelectedRows(i)))
            Next

            Return col
        End Get
    End Property

    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Me.Close()
    End Sub

    Private Sub itmSelect_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSelect.ItemClick
        ' Setting DialogResult closes a modal dialog and returns OK to the caller.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
