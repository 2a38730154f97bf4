' Loads letter schedules with their recipients, campaigns and templates, and mail campaigns with
' their letters. Each method builds an LLBLGen prefetch path and passes it, with the entity or
' collection, to the Database helper or its own Firebird adapter. Every method catches its own
' exceptions and shows them in a DevExpress message box, so callers learn of a failure only
' through that message.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.Builder


Imports AlneLio.RealEstate.Data.EntityClasses

Public Class LetterBuilder

    Public Shared Sub GetLetterRecipients(ByVal Letter As LetterscheduleEntity)
        Dim prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.LetterscheduleEntity)
        ' The SubPath also loads each recipient's contact, which the collection overload below
        ' does not.
        prefetch.Add(LetterscheduleEntity.PrefetchPathLetterrecipient).SubPath.Add(LetterrecipientEntity.PrefetchPathContact_)

        Try
            Database.GetEntity(Letter, prefetch)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Recipient Load Error")
        End Try

    End Sub
    Public Shared Sub GetLetterRecipients(ByVal Letters As EntityCollection(Of LetterscheduleEntity))
        Dim prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.LetterscheduleEntity)
        ' Only the recipient rows are prefetched for each schedule in the collection.
        prefetch.Add(LetterscheduleEntity.PrefetchPathLetterrecipient)

        Try
            Database.GetCollection(Letters, Nothing, prefetch)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Recipient Load Error")
        End Try

    End Sub
    Public Shared Function GetLetterContacts(ByVal Letter As LetterscheduleEntity) As EntityCollection(Of ContactEntity)
        Dim contacts As New EntityCollection(Of ContactEntity)()
        Try
            Using adapter As New Firebird.DataAccessAdapter()
                adapter.ConnectionString = Database.Connection

                ' Fetches the contacts linked to this letter through its recipient rows, using
                ' relation info taken from the letter instead of a prefetch path, so the letter
                ' itself is not reloaded.
                adapter.FetchEntityCollection(contacts, Letter.GetRelationInfoContactCollectionViaLetterrecipient())
                adapter.CloseConnection()
            End Using
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Contact Load Error")
        End Try
        ' On error the collection is still returned, empty or partly filled, rather than Nothing.
        Return contacts
    End Function

    Public Shared Sub GetLetters(ByVal Letters As EntityCollection(Of LetterscheduleEntity))
        Dim prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.LetterscheduleEntity)
        prefetch.Add(LetterscheduleEntity.PrefetchPathLettercampaign_)
        prefetch.Add(LetterscheduleEntity.PrefetchPathTemplate)
        prefetch.Add(LetterscheduleEntity.PrefetchPathLetterrecipient)

        Try
            Database.GetCollection(Letters, Nothing, prefetch)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Letter Load Error")
        End Try

    End Sub

    Public Shared Sub GetLetterCampaign(ByVal Letter As LetterscheduleEntity)
        Dim prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.LetterscheduleEntity)
        prefetch.Add(LetterscheduleEntity.PrefetchPathLettercampaign_)

        Try
            Database.GetEntity(Letter, prefetch)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Campaign Load Error")
        End Try

    End Sub


    Public Shared Sub GetMailCampaign(ByVal Campaign As MailcampaignEntity)
        ' The letters are cleared first so that the reloaded ones are the only ones in the
        ' collection. The SubPath then loads each letter's template along with it.
        Campaign.Mailcampaignletter.Clear()

        'Setup the prefetch so we can load the shit easy
        Dim prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.MailcampaignEntity)

        prefetch.Add(MailcampaignEntity.PrefetchPathMailcampaignletter).SubPath.Add(MailcampaignletterEntity.PrefetchPathTemplate)

        Try
            Database.GetEntity(Campaign, prefetch)
        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Campaign Load Error")
        End Try

    End Sub

End Class
