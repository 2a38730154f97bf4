' Edits one mail campaign and its letters in a dialog, and writes all changes to the database in a
' single unit of work. Letters removed from the campaign's letter collection are collected in
' LetterTracker, because the collection is told to record removals there. Saving queues those
' removals for deletion, queues every changed letter and the campaign itself for saving, then
' commits the work. Clear must follow a successful save or a refresh so that old deletions and
' queued work are not sent again.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Public Class dlgMailCampaign
    Dim Campaign As MailcampaignEntity

    ''' <summary>
    ''' Receives letters removed from the campaign's collection so that saving can delete them.
    ''' </summary>
    Dim LetterTracker As New EntityCollection(Of MailcampaignletterEntity)
    ''' <summary>
    ''' Collects the deletes and saves for one save click. Clear replaces it after each commit.
    ''' </summary>
    Dim uow As New UnitOfWork2

    Sub New(ByVal Mailcampaign As MailcampaignEntity)
        MyBase.New()
        InitializeComponent()
        Campaign = Mailcampaign

        SetTrackers()
        SetFields()
    End Sub

    Private Sub SetTrackers()
        ' From here on, any letter removed from the collection lands in LetterTracker instead of
        ' being lost.
        Campaign.Mailcampaignletter.RemovedEntitiesTracker = LetterTracker

    End Sub

    Private Sub Clear()
        LetterTracker.Clear()
        ' A fresh unit of work keeps the next save from committing the entities queued for the
        ' previous one.
        uow = New UnitOfWork2

    End Sub

    Protected Overrides Sub SetFields()
        If Not Campaign.IsNew Then
            ' Only a stored campaign goes through LetterBuilder.GetMailCampaign; a new one has
            ' nothing to load.
            LetterBuilder.GetMailCampaign(Campaign)

        End If

        txtCampaignName.Text = Campaign.Name
        txtDescription.Text = Campaign.Description
        UiCampaignLetterList1.CampaignLetters = Campaign.Mailcampaignletter

    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Mailing Campaign?", "Delete Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Try
                ' The hook, when set, runs before the database delete, so it still gets the
                ' campaign as it was loaded.
                If DeleteEntity_Click IsNot Nothing Then DeleteEntity_Click(Campaign)

                Database.DeleteEntity(Campaign)
                Me.Close()

            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString(), "Deletion Error.")
            End Try
        End If
    End Sub

    Private Sub itmLetterAdd_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLetterAdd.ItemClick
        UiCampaignLetterList1.Add()
    End Sub

    Private Sub itmLetterRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmLetterRemove.ItemClick
        UiCampaignLetterList1.Remove()
    End Sub

    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        If NewEntity_Click IsNot Nothing Then
            NewEntity_Click(Me)
        Else
            ' With no hook set, a blank campaign opens in its own dialog.
            Dim F1 As New dlgMailCampaign(New MailcampaignEntity)
            F1.Show()
            F1 = Nothing
        End If
    End Sub

    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        ' Refresh rebinds the fields, then drops any pending letter deletions and queued work.
        SetFields()
        Clear()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Try

            ' Deletes are queued before the saves in the same unit of work.
            If LetterTracker.Count > 0 Then uow.AddCollectionForDelete(LetterTracker)

            If Campaign.Mailcampaignletter.DirtyEntities.Count > 0 Then

                For Each FTemp As MailcampaignletterEntity In Campaign.Mailcampaignletter
                    If FTemp.IsDirty Then
                        uow.AddForSave(FTemp, Nothing, True)
                    End If
                Next
            End If


            ' The text boxes are copied into the entity here, so a changed name or description
            ' makes IsDirty true below.
            Campaign.Name = txtCampaignName.Text
            Campaign.Description = txtDescription.Text

            ' True asks for the campaign to be refetched after it is saved.
            If Campaign.IsDirty Then
                uow.AddForSave(Campaign, True)
            End If

            If SaveEntity_Click IsNot Nothing Then SaveEntity_Click(Campaign)
            Database.SaveUnitOfWork(uow)

            ' Reached only if the commit succeeded; after a failure, the tracker and queued work
            ' are kept.
            Clear()

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString(), "Campaign Was Not Saved")
        End Try
    End Sub

    Private Sub itmClose_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Me.Close()
    End Sub

End Class
