Imports DevExpress.XtraEditors

Public Class dlgLenderSelectionList
    Inherits AlneLio.RealEstate.BelnoZo.dlgSelectionBase
    Private Lenders As New Global.AlneLio.RealEstate.Data.HelperClasses.EntityCollection(Of Global.AlneLio.RealEstate.Data.EntityClasses.LenderEntity)


    ''' <summary>
    ''' Turns column auto width on, overriding the designer's False.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.GridView1.OptionsView.ColumnAutoWidth = True

    End Sub

    Private Sub dlgLenderSelectionList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Database.GetCollection(Lenders)

            ' Set only after the load returns, so a failed load leaves Entities unassigned.
            Entities = Lenders
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Error Retrieving Data")
        End Try
    End Sub


End Class
