' Shows scheduled letters in a schedule control and, for the selected letter, its recipients in a
' contact list, with commands to delete campaigns or letters, remove recipients, save, print and
' export. The constructor loads the letters, attaches a removal tracker and binds the collection
' to the schedule control. Every change command queues work into the shared unit of work. Save
' sends that work synchronously, while the delete and remove commands pass it to a background
' worker. Both paths then call Clear, which starts a fresh unit of work and empties the trackers,
' so work queued by printing waits for the next save of either kind.
Imports System.ComponentModel

Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.FactoryClasses

Public Class frmMailingSchedule

    ''' <summary>
    ''' Filled by LetterBuilder at construction and bound to the schedule control; it is the
    ''' collection whose removals LetterTracker records.
    ''' </summary>
    Dim letters As New EntityCollection(Of LetterscheduleEntity)
    ''' <summary>
    ''' Set as the removal tracker of letters by SetTrackers, so it receives each letter removed
    ''' from that collection; Clear empties it.
    ''' </summary>
    Dim LetterTracker As New EntityCollection(Of LetterscheduleEntity)
    ''' <summary>
    ''' When it holds entities, Save queues them for deletion; Clear empties it.
    ''' </summary>
    Dim LetterRecipientTracker As New EntityCollection(Of LetterrecipientEntity)
    ''' <summary>
    ''' When it holds entities, Save queues them for deletion; Clear empties it.
    ''' </summary>
    Dim CampaignTracker As New EntityCollection(Of LettercampaignEntity)
    ''' <summary>
    ''' Background save for the delete and remove commands. Its DoWork saves the unit of work
    ''' handed to it by SaveInBackground.
    ''' </summary>
    Private WithEvents UpdateUOW As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Pending work for both save paths. Clear replaces it after a successful Save or when the
    ''' background save takes it.
    ''' </summary>
    Private uow As New UnitOfWork2
    ''' <summary>
    ''' Declared on the form for outside listeners; the contact list below is driven by the schedule
    ''' control's own LetterSelected event.
    ''' </summary>
    Public Event LetterSelected(ByVal Letter As LetterscheduleEntity)

    ''' <summary>
    ''' Letters must be loaded before SetFields binds them, and the tracker must be attached before
    ''' the user can remove anything.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LetterBuilder.GetLetters(letters)
        SetTrackers()
        SetFields()

    End Sub

    Private Sub SetTrackers()

        ' From here on, removing a letter from letters, as itmDeleteLetter does, also adds it to
        ' LetterTracker.
        letters.RemovedEntitiesTracker = LetterTracker

    End Sub

    Protected Overrides Sub SetFields()

        UiMailShedule1.LetterSchedule = letters

    End Sub

    Private Sub itmContactOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmContactOpen.ItemClick

        UiContactList1.OpenEntity()

    End Sub

    ''' <summary>
    ''' Deletes the whole campaign of the selected letter, not just the letter.
    ''' </summary>
    Private Sub itmDeleteCampaign_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDeleteCampaign.ItemClick

        Dim Letter As LetterscheduleEntity = UiMailShedule1.SelectedLetter

        If Letter Is Nothing Then Exit Sub

        ' A letter without a campaign entity has nothing to delete, so the user is told and no
        ' work is queued.
        If Letter.Lettercampaign_ Is Nothing Then

            XtraMessageBox.Show("No campaign is associated with this letter.", "Campaign Error")

            Exit Sub

        End If

        If XtraMessageBox.Show("Are you sure you want to delete the selected Campaign?", "Delete Confirmation", Windows.Forms.MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

            Dim Campaign As LettercampaignEntity = Letter.Lettercampaign_
            Dim i As Integer
            Dim temp As New EntityCollection(Of LetterscheduleEntity)

            Try

                ' The delete is queued first and sent by SaveInBackground at the end; if a step
                ' before that throws, it stays queued for the next save.
                uow.AddForDelete(Campaign)

                UiMailShedule1.DeleteCampaignAppointments(Campaign)

                ' The contact list shows recipients of the selected letter, so it is emptied once
                ' that letter's campaign goes.
                UiContactList1.Entities.Clear()

                SaveInBackground()

            Catch ex As Exception

                XtraMessageBox.Show(ex.ToString, "Delete Error")

            End Try


            Letter = Nothing
            temp = Nothing
            Campaign = Nothing
            i = Nothing

        End If

    End Sub

    Private Sub itmDeleteLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDeleteLetter.ItemClick

        Dim Letter As LetterscheduleEntity = UiMailShedule1.SelectedLetter

        If Letter Is Nothing Then Exit Sub

        If XtraMessageBox.Show("Are you sure you want to delete the selected Letter?", "Delete Confirmation", Windows.Forms.MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

            Try

                ' The delete goes through uow, while Remove drops the letter from the bound
                ' schedule and, through the tracker, records it in LetterTracker.
                uow.AddForDelete(Letter)
                letters.Remove(Letter)

                UiContactList1.Entities.Clear()

                SaveInBackground()

            Catch ex As Exception

                XtraMessageBox.Show(ex.ToString, "Delete Error")

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Called only after the unit of work has been saved or handed to the worker, so the old object
    ''' is not modified again.
    ''' </summary>
    Private Sub Clear()

        uow = New UnitOfWork2
        LetterTracker.Clear()
        LetterRecipientTracker.Clear()
        CampaignTracker.Clear()

    End Sub

    ''' <summary>
    ''' Hands the queued work to the worker and starts a new unit of work, so each change is sent
    ''' once; waits for a run still busy.
    ''' </summary>
    Private Sub SaveInBackground()

        ' RunWorkerAsync throws if the worker is still busy, so this waits, pumping messages with
        ' DoEvents to keep the form responsive.
        Do While UpdateUOW.IsBusy : Application.DoEvents() : Loop
        ' The worker receives the current unit of work object; Clear then replaces the field, so
        ' work queued later goes into a new object.
        UpdateUOW.RunWorkerAsync(uow)
        Clear()

    End Sub

    ''' <summary>
    ''' Collects every pending change into uow and saves it on the UI thread.
    ''' </summary>
    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick

        Dim Letter As LetterscheduleEntity

        ' DirtyEntities gives a quick test that skips walking the collection when no letter has
        ' changed.
        If letters.DirtyEntities.Count > 0 Then

            For Each Letter In letters

                If Letter.IsDirty Then

                    ' In LLBLGen's AddForSave the last two arguments ask for the letter to be
                    ' refetched after saving and for related entities to be saved recursively.
                    uow.AddForSave(Letter, Nothing, True, True)

                End If

            Next

        End If

        If CampaignTracker.Count > 0 Then

            uow.AddCollectionForDelete(CampaignTracker)

        End If

        If LetterRecipientTracker.Count > 0 Then

            uow.AddCollectionForDelete(LetterRecipientTracker)

        End If

        Try

            ' Clear runs only if this succeeds; after a failure uow keeps its work, so pressing
            ' Save again resends it.
            Database.SaveUnitOfWork(uow)
            Clear()

        Catch ex As Exception

            XtraMessageBox.Show(ex.ToString, "Error Saving Changes")

        End Try

    End Sub

    Private Sub frmMailingSchedule_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed

        SelectionPage(Title)

    End Sub

    ''' <summary>
    ''' Title is not used; the ribbon's selected page caption decides which control is in front, and
    ''' captions other than these two change nothing.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)

        Dim Crntpage As String = RibbonControl.SelectedPage.Text

        Select Case Crntpage
            Case "Home"

                UiMailShedule1.BringToFront()

            Case "Recipients"

                UiContactList1.BringToFront()

        End Select

    End Sub

    ''' <summary>
    ''' Removes the selected contacts from every letter in the selected letter's campaign. For
    ''' example, if the campaign has letters A and B and contact X is selected, X's recipient rows
    ''' in both A and B are queued for deletion.
    ''' </summary>
    Private Sub itmContactRemoveCampaign_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmContactRemoveCampaign.ItemClick

        Dim Letter As LetterscheduleEntity = UiMailShedule1.SelectedLetter

        If Letter Is Nothing Then Exit Sub

        If XtraMessageBox.Show("Are you sure you want to remove the selected Contact(s)?", "Delete Confirmation", Windows.Forms.MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

            Dim SelectedContacts As EntityCollection(Of ContactEntity)
            Dim i As Integer
            Dim lettercoll As EntityCollection(Of LetterscheduleEntity)
            Dim recipient As LetterrecipientEntity
            Dim SelectedContact As ContactEntity
            Dim templist As EntityCollection

            lettercoll = New EntityCollection(Of LetterscheduleEntity)
            templist = New EntityCollection

            Try

                For i = 0 To letters.Count - 1

                    ' Letters match on their campaign key value, so every scheduled letter of the
                    ' same campaign is collected.
                    If letters(i).Lettercampaign = Letter.Lettercampaign Then

                        ' Recipients are cleared before GetLetterRecipients receives the collected
                        ' letters, so the loop below sees only what that call puts back.
                        letters(i).Letterrecipient.Clear()

                        lettercoll.Add(letters(i))

                    End If

                Next

                ' Returning here skips SaveInBackground, so nothing is sent.
                If lettercoll.Count = 0 Then Exit Sub

                LetterBuilder.GetLetterRecipients(lettercoll)

                SelectedContacts = UiContactList1.SelectedContacts

                For Each SelectedContact In SelectedContacts

                    For i = 0 To lettercoll.Count - 1

                        For Each recipient In lettercoll(i).Letterrecipient

                            If recipient.Contact = SelectedContact.Contactid Then

                                uow.AddForDelete(recipient)

                            End If

                        Next

                    Next

                    ' Contacts are gathered first and removed from the list afterwards, because
                    ' removing them while enumerating SelectedContacts could change the selection
                    ' being walked.
                    templist.Add(SelectedContact)

                Next

                For i = 0 To templist.Count - 1

                    UiContactList1.RemoveEntity(templist(i))

                Next

                templist = Nothing
                lettercoll = Nothing
                SelectedContact = Nothing
                recipient = Nothing

            Catch ex As Exception

                XtraMessageBox.Show(ex.ToString, "Delete Error")

            End Try


            ' Runs even after a caught error, so deletions queued before the failure are still
            ' saved.
            SaveInBackground()

        End If

    End Sub

    ''' <summary>
    ''' Removes the selected contacts from the selected letter only, matching against the recipients
    ''' already loaded on that letter.
    ''' </summary>
    Private Sub itmContactRemoveLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmContactRemoveLetter.ItemClick

        Dim Letter As LetterscheduleEntity = UiMailShedule1.SelectedLetter

        If Letter Is Nothing Then Exit Sub

        If XtraMessageBox.Show("Are you sure you want to remove the selected Contact(s)?", "Delete Confirmation", Windows.Forms.MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

            Dim i As Integer
            Dim lettercoll As EntityCollection
            Dim recipient As LetterrecipientEntity

            lettercoll = New EntityCollection

            Try

                For i = 0 To UiContactList1.SelectedContacts.Count - 1

                    For Each recipient In Letter.Letterrecipient

                        If recipient.Contact = UiContactList1.SelectedContacts(i).Contactid Then

                            uow.AddForDelete(recipient)

                            ' Only selected contacts that have a recipient row on this letter are
                            ' taken off the list; any others stay shown.
                            lettercoll.Add(UiContactList1.SelectedContacts(i))

                        End If

                    Next

                Next

                For i = 0 To lettercoll.Count - 1

                    UiContactList1.RemoveEntity(lettercoll(i))

                Next

            Catch ex As Exception

                XtraMessageBox.Show(ex.ToString, "Delete Error")

            End Try


            SaveInBackground()

        End If

    End Sub

    'UiMailShedule1_LetterSelected 

    Private Sub UiMailShedule1_LetterSelected(ByVal Letter As LetterscheduleEntity) Handles UiMailShedule1.LetterSelected

        ' A letter with no recipients gets an empty collection, so the list's commands can test
        ' Count and Clear it.
        If Letter.Letterrecipient.Count > 0 Then

            UiContactList1.Entities = LetterBuilder.GetLetterContacts(Letter)

        Else

            UiContactList1.Entities = New EntityCollection(Of ContactEntity)

        End If


    End Sub

    Private Sub itmClose_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick

        Me.Close()

    End Sub

    ''' <summary>
    ''' Runs on a worker thread, so it uses only the unit of work passed as its argument and touches
    ''' no controls.
    ''' </summary>
    Private Sub UpdateUOW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles UpdateUOW.DoWork

        Try

            Database.SaveUnitOfWork(e.Argument)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub itmPrintEnvelope_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintEnvelope.ItemClick

        ' The list may not be set yet or may be empty before a letter is selected.
        If UiContactList1.Entities Is Nothing OrElse UiContactList1.Entities.Count = 0 Then Exit Sub

        ' Envelopes are printed for the selected contacts only.
        PrintItem.PrintEnvelopes(UiContactList1.SelectedContacts)

    End Sub

    Private Sub itmPrintLetter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPrintLetter.ItemClick

        Dim Letter As LetterscheduleEntity = UiMailShedule1.SelectedLetter

        If Letter Is Nothing Then Exit Sub
        If UiContactList1.Entities.Count = 0 Then Exit Sub

        ' The wait cursor covers loading the template data and the merge, and the Finally block
        ' restores it.
        Windows.Forms.Cursor.Current = Cursors.WaitCursor
        AlneLio.RealEstate.Data.Builder.TemplateBuilder.GetTemplateData(Letter.Template)

        Try

            ' The merge gets every contact in the list, not just the selected ones.
            Dim LetterMerge As New ContactMailMerge(Letter.Template, UiContactList1.Entities)

            ' The print date is only queued here; it is written by whichever save runs next, the
            ' Save command or a background delete or remove.
            Letter.Printdate = Date.Now()

            uow.AddForSave(Letter, Nothing, True)

        Catch ex As Exception

            XtraMessageBox.Show(ex.ToString, "Letter Merge Error.")

        Finally

            Windows.Forms.Cursor.Current = Cursors.Default

        End Try


    End Sub

#Region "Export"

    ''' <summary>
    ''' Each export command passes straight to the contact list, so the recipients shown for the
    ''' selected letter are what gets exported.
    ''' </summary>
    Private Sub itmExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmExcel.ItemClick

        UiContactList1.ExportExcel()

    End Sub

    Private Sub itmHTML_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmHTML.ItemClick

        UiContactList1.ExportHTML()

    End Sub

    Private Sub itmMHT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmMHT.ItemClick

        UiContactList1.ExportMHT()

    End Sub

    Private Sub itmPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPDF.ItemClick

        UiContactList1.ExportPDF()

    End Sub

    Private Sub itmRTF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRTF.ItemClick

        UiContactList1.ExportRTF()

    End Sub

#End Region

End Class
