' Holds a campaign's letter collection in a grid, adds letters from templates picked in a dialog,
' and removes the selected rows after confirmation. Add and Remove both edit whatever collection
' was last assigned through CampaignLetters.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraEditors

Public Class uiCampaignLetterList
    Private Letters As New EntityCollection(Of MailcampaignletterEntity)

    Public Property CampaignLetters() As EntityCollection(Of MailcampaignletterEntity)
        Get
            Return Letters
        End Get
        Set(ByVal value As EntityCollection(Of MailcampaignletterEntity))
            Letters = value
            ' Rebinding keeps the grid showing the newly assigned collection rather than the old
            ' one.
            GridControl1.DataSource = Letters
        End Set
    End Property

    Public Sub Remove()
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the selected Letter Template(s)?", _
         "Delete Confirm", MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        If GridView1.SelectedRowsCount = 0 Then Exit Sub

        ' Rows are resolved to entities before any removal, since removing rows can change the
        ' handles of the rows that remain.
        Dim selectedHandles() As Integer = GridView1.GetSelectedRows()
        Dim selectedLetters(selectedHandles.Length - 1) As Object
        For i = 0 To selectedHandles.Length - 1
            selectedLetters(i) = GridView1.GetRow(selectedHandles(i))
        Next i
        For Each selectedLetter In selectedLetters
            Letters.Remove(selectedLetter)
        Next
    End Sub

    Public Sub Add()

        Using dlg As New dlgTemplateSelection(New EntityCollection(Of LettertemplateEntity))
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim alltemplates As EntityCollection = dlg.SelectedTemplates
            Dim lt As LettertemplateEntity
            Dim newcampaignletter As MailcampaignletterEntity
            If alltemplates Is Nothing Then Exit Sub
            For Each lt In alltemplates
                newcampaignletter = New MailcampaignletterEntity
                newcampaignletter.Template = lt
                newcampaignletter.Updatetimestamp = Date.Now()
                newcampaignletter.Updateuser = CurrentUser.GetCurrentUser.UserID
                ' Maildays starts at the current count: with three letters present, the next two
                ' new letters get 3 and 4.
                newcampaignletter.Maildays = Letters.Count
                Letters.Add(newcampaignletter)
            Next
        End If
        End Using

    End Sub

End Class
