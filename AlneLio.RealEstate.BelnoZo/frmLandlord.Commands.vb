' Ribbon command handlers for the landlord detail form. Most items forward directly to one of the
' embedded controls (files, notes, residences, employment, loan packets, purchase criteria,
' reminders) or to the form's own Save, Clear and SetFields. Deleting, creating and closing first
' check optional delegate hooks (DeleteEntity_Click, NewEntity_Click, Close_Click); when a hook is
' unset, the form does the work itself. Child forms raised by the list controls join this form's
' MDI parent and get a fixed caption. A new reminder gets a ContactreminderEntity that links it to
' the current record.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses

Partial Public Class frmLandlord
    Inherits AlneLio.RealEstate.BelnoZo.frmDetail

    ''' <summary>
    ''' Closes through the Close_Click delegate when it is set, passing this form so the delegate
    ''' decides how closing happens. Otherwise the form closes itself. The delete handler closes
    ''' through here.
    ''' </summary>
    Private Sub FormClose()
        If Close_Click Is Nothing Then
            Me.Close()
        Else
            Close_Click(Me)
        End If
    End Sub

#Region "Ribbon"

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        ' Only a Yes answer goes on to delete. Answering No leaves the entity and the form
        ' untouched.
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Buyer?", "Delete Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Try
                ' The host hook runs before the database delete, so it still sees the entity in
                ' place. If the hook throws, the delete and the close are both skipped and the
                ' Catch shows the error.
                If Not (DeleteEntity_Click Is Nothing) Then
                    DeleteEntity_Click(Me.Buyer)
                End If
                ' The form closes only after this delete returns without an exception. A failed
                ' delete leaves the form open with the error shown.
                RealEstate.Data.Database.DeleteEntity(Me.Buyer)
                Me.FormClose()
            Catch ex As Exception
                ' ex.ToString includes the exception type and stack trace, not only the message,
                ' and the form stays open.
                XtraMessageBox.Show(ex.ToString, "Deletion Error.")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' The file commands act on UiFiles1, which works out for itself which file or selection they
    ''' apply to.
    ''' </summary>
    Private Sub itmFileDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileDelete.ItemClick
        UiFiles1.DeleteSelected()
    End Sub

    Private Sub itmFileNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileNew.ItemClick
        UiFiles1.NewFile()
    End Sub

    Private Sub itmFileOpenContent_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileOpenContent.ItemClick
        UiFiles1.OpenFile()
    End Sub

    Private Sub itmFileSaveAs_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileSaveAs.ItemClick
        UiFiles1.SaveAs()
    End Sub

    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        ' A host that set NewEntity_Click takes over creating the record and receives this form.
        ' Otherwise a standalone landlord form is built here.
        If Not (NewEntity_Click Is Nothing) Then
            NewEntity_Click(Me)
        Else
            ' The new entity is created with Discriminator 2 before it is handed to a fresh
            ' frmLandlord.
            Dim Buyer As New frmLandlord(New BuyerEntity With {.Discriminator = 2})

            ' The new form is passed to a frmContainer, and its CloseClick is pointed at that
            ' container's CloseForm. Only the new form's Show is called here, and the container is
            ' titled "Landlord".
            Dim f As New frmContainer(Buyer)
            Buyer.CloseClick = AddressOf f.CloseForm
            f.Text = "Landlord"
            Buyer.Show()
        End If
    End Sub

    Private Sub itmNoteDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteDelete.ItemClick
        UiNotes1.Delete()
    End Sub

    Private Sub itmNoteNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteNew.ItemClick
        UiNotes1.NewNote()
    End Sub

    Private Sub itmNoteOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteOpen.ItemClick
        UiNotes1.OpenNote()
    End Sub

    Private Sub itmNotePrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNotePrint.ItemClick
        UiNotes1.PrintNote()
    End Sub

    Private Sub itmNotePrintPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNotePrintPreview.ItemClick
        UiNotes1.PrintPreviewNote()
    End Sub

    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        ' Clear runs before SetFields, so SetFields refills an emptied form rather than writing
        ' over leftover values.
        Me.Clear()
        Me.SetFields()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        ' Saving is left entirely to the form's Save method.
        Me.Save()
    End Sub

    Private Sub itmResidenceDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmResidenceDelete.ItemClick
        ' The residence, employment, loan packet and criteria commands all map to the same
        ' DeleteEntities, NewEntity and OpenEntity trio on their list control.
        UiResidenceList1.DeleteEntities()
    End Sub

    Private Sub itmResidenceNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmResidenceNew.ItemClick
        UiResidenceList1.NewEntity()
    End Sub

    Private Sub itmResidenceOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmResidenceOpen.ItemClick
        UiResidenceList1.OpenEntity()
    End Sub

    Private Sub itmEmploymentDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmEmploymentDelete.ItemClick
        UiEmploymentList1.DeleteEntities()
    End Sub

    Private Sub itmEmploymentNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmEmploymentNew.ItemClick
        UiEmploymentList1.NewEntity()
    End Sub

    Private Sub itmEmploymentOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmEmploymentOpen.ItemClick
        UiEmploymentList1.OpenEntity()
    End Sub

    Private Sub itmPacketDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPacketDelete.ItemClick
        UiLoanPackets1.DeleteEntities()
    End Sub

    Private Sub itmPacketNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPacketNew.ItemClick
        UiLoanPackets1.NewEntity()
    End Sub

    Private Sub itmPacketOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPacketOpen.ItemClick
        UiLoanPackets1.OpenEntity()
    End Sub

    Private Sub itmCriteriaDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCriteriaDelete.ItemClick
        UiBuyerCriteriaList1.DeleteEntities()
    End Sub

    Private Sub itmCriteriaNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCriteriaNew.ItemClick
        UiBuyerCriteriaList1.NewEntity()
    End Sub

    Private Sub itmCriteriaOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCriteriaOpen.ItemClick
        UiBuyerCriteriaList1.OpenEntity()
    End Sub

    ''' <summary>
    ''' The form opened for a criteria entry gets the same MdiParent as this form, so it appears
    ''' alongside it in the same host window. If this form has no MdiParent, Nothing is assigned and
    ''' the child opens as a top-level window.
    ''' </summary>
    Private Sub UiBuyerCriteriaList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiBuyerCriteriaList1.ShowForm
        frm.MdiParent = Me.MdiParent
        frm.Text = "Purchase Criteria"
    End Sub

    ''' <summary>
    ''' Loan packet forms are placed the same way as criteria forms, only with their own caption.
    ''' </summary>
    Private Sub UiLoanPackets1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiLoanPackets1.ShowForm
        frm.MdiParent = Me.MdiParent
        frm.Text = "Loan Packet"
    End Sub

    ''' <summary>
    ''' Call notes opened from UiCalls1 share this form's MDI parent and receive the "Call Note"
    ''' caption.
    ''' </summary>
    Private Sub UiCalls1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiCalls1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Call Note"
    End Sub

    ''' <summary>
    ''' Notes opened from UiNotes1 are handled like call notes but get a different caption.
    ''' </summary>
    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Buyer Note"
    End Sub

#End Region

#Region "Task Library"

    ''' <summary>
    ''' The reminder commands only switch UiReminder1's calendar view or call its own create, open,
    ''' delete and print actions.
    ''' </summary>
    Private Sub itmReminderDay_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderDay.ItemClick
        UiReminder1.ViewDay()
    End Sub

    Private Sub itmReminderDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderDelete.ItemClick
        UiReminder1.DeleteReminders()
    End Sub

    Private Sub itmReminderMonth_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderMonth.ItemClick
        UiReminder1.ViewMonth()
    End Sub

    Private Sub itmReminderNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderNew.ItemClick
        UiReminder1.NewReminder()
    End Sub

    Private Sub itmReminderOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderOpen.ItemClick
        UiReminder1.OpenReminder()
    End Sub

    Private Sub itmReminderPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderPrint.ItemClick
        UiReminder1.Print()
    End Sub

    Private Sub itmReminderPrintPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderPrintPreview.ItemClick
        UiReminder1.PrintPreview()
    End Sub

    Private Sub itmReminderTimeline_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderTimeline.ItemClick
        UiReminder1.ViewTimeline()
    End Sub

    Private Sub itmReminderWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderWeek.ItemClick
        UiReminder1.ViewWeek()
    End Sub

    Private Sub itmReminderWorkWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderWorkWeek.ItemClick
        UiReminder1.ViewWorkWeek()
    End Sub

    ''' <summary>
    ''' A single ContactreminderEntity is added to both the reminder's and the contact's
    ''' Contactreminder collections, which ties the new reminder to this record. Buyer is cast to
    ''' ContactEntity to reach that collection. Setting cr to Nothing only drops the local
    ''' reference; the entity stays in both collections.
    ''' </summary>
    Private Sub UiReminder1_NewReminder_Click(ByVal Reminder As AlneLio.RealEstate.Data.EntityClasses.ReminderEntity) Handles UiReminder1.NewReminder_Click
        Dim cr As New ContactreminderEntity
        Reminder.Contactreminder.Add(cr)
        CType(Buyer, ContactEntity).Contactreminder.Add(cr)
        cr = Nothing
    End Sub

#End Region

    ''' <summary>
    ''' The Home ribbon page is selected first, and then UiLandlordBuyerDetail1 opens its
    ''' customization.
    ''' </summary>
    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        RibbonControl.SelectedPage = rpgHome
        UiLandlordBuyerDetail1.Customize()
    End Sub

End Class
