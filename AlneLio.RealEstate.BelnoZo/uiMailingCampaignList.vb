' Lists mailing campaigns and opens each one in a dlgMailCampaign dialog. The grid layout is saved
' and restored under one fixed name.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports DevExpress.XtraEditors

Public Class uiMailingCampaignList
    Inherits uiListBase

    Private Const LayoutName As String = "MailCampaignListLayout"


    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        GridView1.OptionsView.ColumnAutoWidth = True

    End Sub

    Protected Overrides Sub ShowDetail(ByVal value As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2)
        Dim dlg As New dlgMailCampaign(CType(value, MailcampaignEntity))
        ' The dialog's save, delete and new actions are routed back to this list's own entity
        ' handlers.
        dlg.SaveClick = AddressOf Me.AddEntity
        dlg.DeleteClick = AddressOf Me.RemoveEntity
        dlg.NewClick = AddressOf Me.NewEntity
        dlg.Text = "Campaign"
        ShowDetailForm(dlg)
        dlg.Show()
    End Sub

    Public Overloads Sub SaveLayout()
        Me.SaveLayout(LayoutName)
    End Sub

    Public Overloads Sub RestoreLayout()
        Me.RestoreLayout(LayoutName)
    End Sub

End Class
