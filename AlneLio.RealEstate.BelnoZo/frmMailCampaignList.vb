Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses

Public Class frmMailCampaignList

    Sub New()
        ' The base list form gets the campaign grid control and an empty collection of mail
        ' campaigns.
        MyBase.New(New uiMailingCampaignList(), New EntityCollection(Of MailcampaignEntity)())

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        GridLayoutName = "MailCampaignList"

    End Sub

End Class
