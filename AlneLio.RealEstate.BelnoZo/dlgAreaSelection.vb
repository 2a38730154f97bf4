Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports DevExpress.XtraEditors

''' <summary>
''' Area picker behind the area buttons and area lists; the picked area comes back through
''' Item_Selected.
''' </summary>
Public Class dlgAreaSelection

    Private Areas As New EntityCollection(Of AreaEntity)

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Owners create the dialog with themselves, so the areas are read when it is first shown.
    ''' </summary>
    Private Sub dlgAreaSelection_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Database.GetCollection(Areas)
            Entities = Areas
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Retrieving Data")
        End Try
    End Sub

End Class
