' Handles the ribbon commands of the owner-finance buyer detail form, turning each item click into
' a call on one of the embedded list or detail controls or into a form-level action such as new,
' save, refresh, delete or close. Which control is on top follows the caption of the selected
' ribbon page. Close, New and Delete first check for an optional host-supplied delegate
' (Close_Click, NewEntity_Click, DeleteEntity_Click) and fall back to local behaviour when it is
' Nothing. Child forms raised by the lists are given this form's MDI parent and a caption, and a
' new reminder is tied to the current Buyer through a join entity.
Partial Public Class frmOwnerFinance
    Inherits frmDetail

    ''' <summary>
    ''' The Title argument is ignored; the choice rests on the exact text of
    ''' RibbonControl.SelectedPage. With no Case Else, a page whose caption matches none of these
    ''' strings, for example after a renamed ribbon page, brings nothing forward and the previous
    ''' panel stays on top.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)
        Select Case RibbonControl.SelectedPage.Text
            Case "Home" : UiOwnerFinanceBuyerDetail1.BringToFront()
            Case "Calls" : UiCalls1.BringToFront()
            Case "Attached Files" : UiFiles1.BringToFront()
            Case "Notes" : UiNotes1.BringToFront()
            Case "Residence" : UiResidenceList1.BringToFront()
            Case "Employment" : UiEmploymentList1.BringToFront()
            Case "Loan Packet" : UiLoanPackets1.BringToFront()
            Case "Criteria" : UiBuyerCriteriaList1.BringToFront()
            Case "Reminders" : UiReminder1.BringToFront()
        End Select
    End Sub

    ''' <summary>
    ''' Call, file, note, residence, employment, packet and criteria items only forward to the
    ''' matching control, which decides which rows or record the action applies to.
    ''' </summary>
    Private Sub itmCallDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCallDelete.ItemClick
        UiCalls1.Delete()
    End Sub

    Private Sub itmCallNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCallNew.ItemClick
        UiCalls1.NewCall()
    End Sub

    Private Sub itmCallOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCallOpen.ItemClick
        UiCalls1.OpenCall()
    End Sub

    Private Sub itmClose_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        FormClose()
    End Sub

    ''' <summary>
    ''' Shared by the Close item and by a successful delete. When a host has set Close_Click,
    ''' closing is left to that delegate, which receives this form; otherwise the form closes
    ''' itself.
    ''' </summary>
    Private Sub FormClose()
        If Close_Click IsNot Nothing Then
            Close_Click.Invoke(Me)
        Else
            Me.Close()
        End If
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        ' Nothing happens unless the user answers Yes; any other answer returns without touching
        ' the buyer.
        If DevExpress.XtraEditors.XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Buyer?", "Delete Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Try
                ' The host delegate runs before the database delete, so it still sees the buyer as
                ' stored. If the delegate throws, the delete and the close are both skipped and
                ' the error is shown.
                If DeleteEntity_Click IsNot Nothing Then DeleteEntity_Click.Invoke(Buyer)
                ' If the delete throws, FormClose is not reached, so the form stays open and the
                ' full exception text, stack trace included, is shown to the user.
                Database.DeleteEntity(Buyer)
                Me.FormClose()
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show(ex.ToString, "Deletion Error.")
            End Try
        End If
    End Sub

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
        ' A host that supplies NewEntity_Click takes over creation completely and receives this
        ' form; the local path below runs only when no delegate is set.
        If NewEntity_Click IsNot Nothing Then
            NewEntity_Click.Invoke(Me)
        Else
            ' The new form starts on a fresh BuyerEntity whose Discriminator is 3, so each buyer
            ' created from this path carries that value.
            Dim f As frmOwnerFinance = New frmOwnerFinance(New AlneLio.RealEstate.Data.EntityClasses.BuyerEntity With {.Discriminator = 3})
            ' The new form is wrapped in a frmContainer, and its CloseClick is pointed at the
            ' container's CloseForm so the form's close request is routed to the container.
            Dim c As frmContainer = New frmContainer(f)
            f.CloseClick = AddressOf c.CloseForm
            c.Text = "Owner Finance Buyer"
            f.Show()
            ' Only the local reference is cleared; the shown form remains open.
            f = Nothing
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
        ' Clear runs before SetFields so that values left from the earlier load are removed before
        ' the fields are filled again from the current data.
        Clear()
        SetFields()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Save()
    End Sub

    Private Sub itmResidenceDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmResidenceDelete.ItemClick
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

    ''' <summary>
    ''' Loan packet items forward to the packets list; the form it opens is captioned through
    ''' UiLoanPackets1_ShowForm below.
    ''' </summary>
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
    ''' Gives the criteria form the same MDI parent as this form, so it opens as a sibling window in
    ''' the same workspace, and sets its caption.
    ''' </summary>
    Private Sub UiBuyerCriteriaList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiBuyerCriteriaList1.ShowForm
        frm.MdiParent = Me.MdiParent
        frm.Text = "Purchase Criteria"
    End Sub

    ''' <summary>
    ''' Same pattern as the criteria handler, with the caption "Loan Packet".
    ''' </summary>
    Private Sub UiLoanPackets1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiLoanPackets1.ShowForm
        frm.MdiParent = Me.MdiParent
        frm.Text = "Loan Packet"

    End Sub

    ''' <summary>
    ''' The calls control and the notes control both raise OpenNote_Click; the two handlers differ
    ''' only in caption, so a user can tell a call note from a buyer note.
    ''' </summary>
    Private Sub UiCalls1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiCalls1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Call Note"
    End Sub

    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Buyer Note"
    End Sub

    ''' <summary>
    ''' The Day, Week, Work Week, Month and Timeline items each switch the reminder control to that
    ''' calendar view; the remaining reminder items forward to create, open, delete, print or
    ''' preview.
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
    ''' One new ContactreminderEntity is added to both the reminder's and the buyer's
    ''' Contactreminder collections, so the same join object links this reminder to the current
    ''' Buyer; without the second Add the reminder would not be tied to the buyer.
    ''' </summary>
    Private Sub UiReminder1_NewReminder_Click(ByVal Reminder As AlneLio.RealEstate.Data.EntityClasses.ReminderEntity) Handles UiReminder1.NewReminder_Click
        Dim Join As AlneLio.RealEstate.Data.EntityClasses.ContactreminderEntity
        Join = New AlneLio.RealEstate.Data.EntityClasses.ContactreminderEntity
        Reminder.Contactreminder.Add(Join)
        Buyer.Contactreminder.Add(Join)
        ' Clearing the local variable does not undo the link, since both collections still hold
        ' the join entity.
        Join = Nothing
    End Sub

    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        ' The Home page is selected first, so the ribbon matches the detail panel before that
        ' panel's Customize is called.
        RibbonControl.SelectedPage = rpgHome
        UiOwnerFinanceBuyerDetail1.Customize()
    End Sub
End Class
