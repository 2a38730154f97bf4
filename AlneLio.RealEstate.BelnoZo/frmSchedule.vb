' Schedule form that shows the current user's reminders beside the contacts and properties linked
' to the selected reminder. Ribbon buttons pass straight through to the reminder control and the
' two list controls. Picking a reminder fills one of the lists. Unlinking an entry queues its link
' row in the shared unit of work, which SaveInBackground hands to a background worker that saves
' it. Changing the ribbon page brings the matching control to the front.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.DatabaseSpecific
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports System.ComponentModel
Imports DevExpress.XtraEditors

Public Class frmSchedule
    Inherits frmDetail
    ''' <summary>
    ''' Collects the link rows queued for deletion by the unlink handlers. Clear replaces it once
    ''' SaveInBackground has handed it to the worker.
    ''' </summary>
    Private uow As New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2()
    ''' <summary>
    ''' Background worker that saves whatever unit of work is passed to RunWorkerAsync, so unlink
    ''' saves run off the UI thread.
    ''' </summary>
    Private WithEvents UpdateUOW As New BackgroundWorker
#Region "Constructor"

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SetFields()

    End Sub
#End Region

#Region "Set Fields"

    Protected Overrides Sub SetFields()
        ' Builds the complete reminder list for the logged-in user on each call, so Refresh also
        ' goes through here to re-query.
        Me.UiReminder1.ReminderList = Builder.ReminderBuilder.GetAllReminder(CurrentUser.GetCurrentUser().User)
    End Sub

#End Region

#Region "Save"

    Private Sub Save()
        ' Saves only through the reminder control; queued link deletions in uow are not part of
        ' this and go out through SaveInBackground instead.
        Me.UiReminder1.Save()
    End Sub

    Private Sub Clear()
        ' A fresh instance is created rather than clearing the old one, because the worker still
        ' holds the old instance as its argument.
        uow = New SD.LLBLGen.Pro.ORMSupportClasses.UnitOfWork2()
    End Sub

    ''' <summary>
    ''' Hands the queued work to the worker and starts a new unit of work, so each change is sent
    ''' once; waits for a run still busy.
    ''' </summary>
    Private Sub SaveInBackground()
        ' RunWorkerAsync throws if the worker is still busy, so this loops until the previous save
        ' finishes; DoEvents keeps the form pumping messages meanwhile.
        Do While Me.UpdateUOW.IsBusy : Application.DoEvents() : Loop
        Me.UpdateUOW.RunWorkerAsync(Me.uow)
        ' Must follow RunWorkerAsync so the worker receives the filled unit and later deletions go
        ' into the new, empty one.
        Clear()
    End Sub

#End Region

#Region "Itm"

    Private Sub itmClose_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        Me.Close()
    End Sub

    Private Sub itmContactOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmContactOpen.ItemClick
        Me.UiContactList1.OpenEntity()

    End Sub

    Private Sub itmContactRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmContactRemove.ItemClick
        Me.UiContactList1.DeleteEntities()

    End Sub


    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        Me.UiReminder1.DeleteReminders()
    End Sub

    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        Me.UiReminder1.NewReminder()
    End Sub

    Private Sub itmOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmOpen.ItemClick
        Me.UiReminder1.OpenReminder()
    End Sub

    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        Me.SetFields()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Me.Save()

    End Sub

    Private Sub itmViewDay_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmViewDay.ItemClick
        Me.UiReminder1.ViewDay()

    End Sub

    Private Sub itmViewMonth_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmViewMonth.ItemClick
        Me.UiReminder1.ViewMonth()

    End Sub

    Private Sub itmViewWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmViewWeek.ItemClick
        Me.UiReminder1.ViewWeek()

    End Sub

    Private Sub itmViewWorkWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmViewWorkWeek.ItemClick
        Me.UiReminder1.ViewWorkWeek()

    End Sub
#End Region

#Region "Contact Lists"


#Region "Contact"
    ''' <summary>
    ''' Raised by the contact list when a contact is removed; deletes only the reminder-to-contact
    ''' link, not the contact itself.
    ''' </summary>
    Private Sub UiContactList1_Delete_Click(ByVal item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles UiContactList1.Delete_Click
        'Remove relationship between reminder and contact
        Dim [rem] As ReminderEntity = Me.UiReminder1.SelectedReminder
        ' With no reminder selected, nothing is queued and no save is started.
        If [rem] Is Nothing Then Exit Sub

        ' Implicit narrowing conversion; the item raised by the contact list is expected to be a
        ' ContactEntity.
        Dim contact As ContactEntity = item
        Dim crem As ContactreminderEntity

        For Each crem In [rem].Contactreminder
            ' Matches the link's Contact key to the contact's Contactid and queues only the first
            ' match. Example: links to contacts 5 and 9 with contact 9 removed queues just the row
            ' with Contact = 9.
            If crem.Contact = contact.Contactid Then
                Me.uow.AddForDelete(crem)
                Exit For
            End If
        Next
        ' Runs even when no link matched, in which case the worker is handed an empty unit of
        ' work.
        SaveInBackground()

        contact = Nothing
        crem = Nothing
        [rem] = Nothing
    End Sub

#End Region

#End Region

#Region "Contents"

    Private Sub frmSchedule_SelectionPage_Changed(ByVal Title As String) Handles Me.SelectionPage_Changed
        'Show content based on current selection
        SelectionPage(Title)
    End Sub

    Protected Overrides Sub SelectionPage(ByVal Title As String)
        'Show content based on current selection
        Select Case RibbonControl.SelectedPage.Text
            Case "Home"
                Me.UiReminder1.BringToFront()
            Case "Contacts"
                Me.UiContactList1.BringToFront()
            Case "Properties"
                Me.UiPropertyList1.BringToFront()

        End Select
    End Sub
#End Region


    ''' <summary>
    ''' Shows the linked entities for the newly selected reminder; a Nothing selection leaves both
    ''' lists as they were.
    ''' </summary>
    Private Sub UiReminder1_ReminderSelected(ByVal Reminder As ReminderEntity) Handles UiReminder1.ReminderSelected
        If Not Reminder Is Nothing Then
            ' Contact links take precedence. A reminder with both contact and property links shows
            ' only its contacts and clears the property list.
            If Reminder.Contactreminder.Count > 0 Then
                Me.UiContactList1.Entities = Builder.ReminderBuilder.GetReminderContacts(Reminder)
                Me.UiPropertyList1.Entities = Nothing
            ElseIf Reminder.Propertyreminder.Count > 0 Then
                Me.UiPropertyList1.Entities = Builder.ReminderBuilder.GetReminderProperties(Reminder)
                Me.UiContactList1.Entities = Nothing
            Else
                Me.UiContactList1.Entities = Nothing
                Me.UiPropertyList1.Entities = Nothing
            End If
        End If

    End Sub

#Region "Property List"

    Private Sub itmPropertyOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyOpen.ItemClick
        Me.UiPropertyList1.OpenEntity()
    End Sub

    Private Sub itmPropertyRemove_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyRemove.ItemClick
        Me.UiPropertyList1.DeleteEntities()
    End Sub

    ''' <summary>
    ''' Same unlink flow as the contact handler, but for reminder-to-property link rows keyed on
    ''' Propertylead.
    ''' </summary>
    Private Sub UiPropertyList1_Delete_Click(ByVal item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles UiPropertyList1.Delete_Click
        'Remove relationship between reminder and property
        Dim [rem] As ReminderEntity = Me.UiReminder1.SelectedReminder
        If [rem] Is Nothing Then Exit Sub

        ' Implicit narrowing conversion; the item is expected to be a PropertyleadEntity.
        Dim objProperty As PropertyleadEntity = item
        Dim prem As PropertyreminderEntity

        For Each prem In [rem].Propertyreminder
            ' Only the first link whose Propertylead equals the property's Propertyleadid is
            ' queued for deletion.
            If prem.Propertylead = objProperty.Propertyleadid Then
                Me.uow.AddForDelete(prem)
                Exit For
            End If
        Next
        ' Starts the save whether or not a link was found.
        SaveInBackground()

        objProperty = Nothing
        prem = Nothing
        [rem] = Nothing
    End Sub

    Private Sub UpdateUOW_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles UpdateUOW.DoWork
        Try
            ' e.Argument is the unit of work passed in SaveInBackground, and it was already
            ' detached from uow by Clear.
            Database.SaveUnitOfWork(e.Argument)
        Catch ex As System.Exception
            ' Exceptions are caught here and shown with their full text, so the worker finishes
            ' normally and nothing is rethrown.
            XtraMessageBox.Show(ex.ToString(), "Save Error")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' The export buttons below forward to the matching list control, which handles the format
    ''' itself.
    ''' </summary>
    Private Sub itmContactExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmContactExcel.ItemClick
        Me.UiContactList1.ExportExcel()

    End Sub

    Private Sub itmContactHTML_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmContactHTML.ItemClick
        Me.UiContactList1.ExportHTML()

    End Sub

    Private Sub itmContactMHT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmContactMHT.ItemClick
        Me.UiContactList1.ExportMHT()

    End Sub

    Private Sub itmContactPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmContactPDF.ItemClick
        Me.UiContactList1.ExportPDF()

    End Sub

    Private Sub itmContactRTF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmContactRTF.ItemClick
        Me.UiContactList1.ExportRTF()

    End Sub

    Private Sub itmPropertyExcel_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyExcel.ItemClick
        Me.UiPropertyList1.ExportExcel()

    End Sub

    Private Sub itmPropertyHTML_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyHTML.ItemClick
        Me.UiPropertyList1.ExportHTML()

    End Sub

    Private Sub itmPropertyMHT_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyMHT.ItemClick
        Me.UiPropertyList1.ExportMHT()

    End Sub

    Private Sub itmPropertyPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyPDF.ItemClick
        Me.UiPropertyList1.ExportPDF()

    End Sub

    Private Sub itmPropertyRTF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPropertyRTF.ItemClick
        Me.UiPropertyList1.ExportRTF()

    End Sub
End Class
