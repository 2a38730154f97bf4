Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses

''' <summary>
''' Picks the mail campaign to apply to the selected contacts, the name of the new letter campaign
''' and the date its first letters are due.
''' </summary>
Public Class dlgMailCampaignSelection

    Private Campaigns As New EntityCollection(Of MailcampaignEntity)

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Database.GetCollection(Campaigns)
        GridControl1.DataSource = Campaigns

        txtStartDate.EditValue = Date.Today

    End Sub

    ''' <summary>
    ''' The focused campaign, or Nothing when no row is selected.
    ''' </summary>
    Public ReadOnly Property SelectedCampaign() As MailcampaignEntity
        Get
            If GridView1.SelectedRowsCount = 0 Then Return Nothing
            Return CType(GridView1.GetRow(GridView1.FocusedRowHandle), MailcampaignEntity)
        End Get
    End Property

    ''' <summary>
    ''' The name typed in, or the selected campaign's name when nothing was typed.
    ''' </summary>
    Public ReadOnly Property CampaignName() As String
        Get
            If txtCampaignName.Text = "" AndAlso SelectedCampaign IsNot Nothing Then Return SelectedCampaign.Name
            Return txtCampaignName.Text
        End Get
    End Property

    ''' <summary>
    ''' An empty date editor gives today.
    ''' </summary>
    Public ReadOnly Property StartDate() As Date
        Get
            If txtStartDate.EditValue Is Nothing Then Return Date.Today
            Return CDate(txtStartDate.EditValue)
        End Get
    End Property

    Private Sub itmClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Me.Close()
    End Sub

    Private Sub itmSelect_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSelect.ItemClick
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

End Class
