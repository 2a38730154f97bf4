' Loads reminders and what they are attached to: all reminders, the reminders of one user, one
' reminder's link records, the contacts or property leads linked to a reminder, and the reminders
' linked to a contact. The links run through contactreminder and propertyreminder records, which
' are fetched either as prefetched link collections or through many-to-many relations.
Imports DevExpress.XtraEditors
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses

Namespace Builder
Public Class ReminderBuilder

#Region " Get Reminder Collections "

    Public Shared Function GetAllReminder() As EntityCollection(Of ReminderEntity)

        Dim Reminders As New EntityCollection(Of ReminderEntity)
        Dim Prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.ReminderEntity)

        ' The sub-path is nested under the contact-reminder links, so each link also carries its
        ' contact entity.
        Prefetch.Add(ReminderEntity.PrefetchPathContactreminder).SubPath.Add(ContactreminderEntity.PrefetchPathContact_)

        Try
            ' No filter is passed, so unlike the overload below this fetch is not limited to one
            ' user.
            Database.GetCollection(Reminders, Nothing, Prefetch)
            Return Reminders

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Reminder Load Error")
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' This overload also prefetches the property-reminder links but does not nest the contact
    ''' under each contact link. The user must not be Nothing, because its Userid is read to build
    ''' the filter.
    ''' </summary>
    Public Shared Function GetAllReminder(ByVal user As UserEntity) As EntityCollection(Of ReminderEntity)

        Dim pred As PredicateExpression = New PredicateExpression

        Dim Reminders As New EntityCollection(Of ReminderEntity)
        Dim Prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.ReminderEntity)
        Prefetch.Add(ReminderEntity.PrefetchPathContactreminder)
        Prefetch.Add(ReminderEntity.PrefetchPathPropertyreminder)

        pred.Add(ReminderFields.User = user.Userid)
        Try
            Database.GetCollection(Reminders, New RelationPredicateBucket(pred), Prefetch)
            Return Reminders

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Reminder Load Error")
            Return Nothing
        End Try

    End Function

    Public Shared Sub GetReminderData(ByVal Reminder As ReminderEntity)

        Dim Prefetch As IPrefetchPath2 = New PrefetchPath2(EntityType.ReminderEntity)
        Prefetch.Add(ReminderEntity.PrefetchPathContactreminder)
        Prefetch.Add(ReminderEntity.PrefetchPathPropertyreminder)

        Try
            Database.GetEntity(Reminder, Prefetch)


        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Reminder Load Error")
        End Try

    End Sub

    Public Shared Function GetReminderContacts(ByVal reminder As ReminderEntity) As EntityCollection(Of ContactEntity)

        Dim Contacts As New EntityCollection(Of ContactEntity)

        Try
            ' This method and the next open their own adapter instead of going through Database;
            ' the Using block disposes it even when the fetch throws.
            Using da As New AlneLio.RealEstate.Data.Firebird.DataAccessAdapter
                da.ConnectionString = Database.Connection
                da.FetchEntityCollection(Contacts, reminder.GetRelationInfoContactCollectionViaContactreminder)

                da.CloseConnection()
            End Using


        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Contact Load Error")
        End Try

        ' The collection created at the start is returned even after an error, so unlike the other
        ' loaders in this class, this method and the next never return Nothing.
        Return Contacts

    End Function

    Public Shared Function GetReminderProperties(ByVal reminder As ReminderEntity) As EntityCollection(Of PropertyleadEntity)

        Dim Properties As New EntityCollection(Of PropertyleadEntity)

        Try

            Using da As New AlneLio.RealEstate.Data.Firebird.DataAccessAdapter
                da.ConnectionString = Database.Connection
                da.FetchEntityCollection(Properties, reminder.GetRelationInfoPropertyleadCollectionViaPropertyreminder)

                da.CloseConnection()
            End Using

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Contacts Load Error")
        End Try

        Return Properties

    End Function


    ''' <summary>
    ''' A Nothing contact fails inside the Try, so it ends like any other failure: the message is
    ''' shown and Nothing is returned.
    ''' </summary>
    Public Shared Function GetContactReminders(ByVal Contact As ContactEntity) As EntityCollection(Of ReminderEntity)

        Dim Reminders As New EntityCollection(Of ReminderEntity)

        Try

            Database.GetCollection(Reminders, Contact.GetRelationInfoReminderCollectionViaContactreminder)
            Return Reminders

        Catch ex As Exception
            XtraMessageBox.Show(ex.ToString, "Reminder Load Error")
            Return Nothing
        End Try

    End Function

#End Region

End Class
End Namespace
