' Routes ribbon commands of a buyer detail window to the child controls embedded in it, and to the
' form itself. SelectionPage brings forward the child control that matches the selected ribbon
' page. The item click handlers pass each button to one method on the control for that page.
' Close, delete and new first check whether a host has set the Close_Click, DeleteEntity_Click or
' NewEntity_Click delegate, and fall back to local behavior when it is Nothing. Event handlers for
' the child controls place the forms they open under this window's MDI parent, and link each new
' reminder to the buyer.
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraEditors

Partial Public Class frmRehabBuyer
    Inherits AlneLio.RealEstate.BelnoZo.frmDetail

    ''' <summary>
    ''' The Title argument is not used; the choice comes only from the selected page's Text. Text
    ''' with no matching case leaves whichever control is already in front.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)
        Select Case RibbonControl.SelectedPage.Text
            Case "Home"
                UiRehabBuyerDetail1.BringToFront()
            Case "Calls"
                UiCalls1.BringToFront()
            Case "Attached Files"
                UiFiles1.BringToFront()
            Case "Notes"
                UiNotes1.BringToFront()
            Case "Residence"
                UiResidenceList1.BringToFront()
            Case "Employment"
                UiEmploymentList1.BringToFront()
            Case "Loan Packet"
                UiLoanPackets1.BringToFront()
            Case "Criteria"
                UiBuyerCriteriaList1.BringToFront()
            Case "Reminders"
                UiReminder1.BringToFront()
        End Select
    End Sub

    ''' <summary>
    ''' Each handler below passes its button straight to one method on the child control for that
    ''' page, so the button's effect depends entirely on that control.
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
    ''' When a host has set Close_Click, this form is handed to it and Me.Close is not called here,
    ''' so the host decides how the window goes away. Both the Close button and a successful delete
    ''' end here.
    ''' </summary>
    Private Sub FormClose()
        If Not Close_Click Is Nothing Then
            Close_Click(Me)
        Else
            Me.Close()
        End If
    End Sub


    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        ' Nothing is deleted unless the user answers Yes.
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Buyer?", "Delete Confirm", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Try
                ' The host delegate is told before the database delete, so it still sees the buyer
                ' as stored. If it throws, the database delete is skipped.
                If Not DeleteEntity_Click Is Nothing Then DeleteEntity_Click(Buyer)
                Database.DeleteEntity(Buyer)
                ' FormClose runs only after both steps succeed. On any exception the full
                ' exception text is shown and the window stays open on the same Buyer.
                FormClose()
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Deletion Error.")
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
        ' A host that sets NewEntity_Click takes over creating the window. Otherwise a standalone
        ' window is built here.
        If Not NewEntity_Click Is Nothing Then
            NewEntity_Click(Me)
        Else
            ' The new buyer gets Discriminator 1 before the form sees it, the same value this file
            ' uses whenever it creates a rehab buyer.
            Dim f As New frmRehabBuyer(New Data.EntityClasses.BuyerEntity With {.Discriminator = 1})
            Dim c As New frmContainer(f)
            ' The new form's CloseClick is pointed at the container's CloseForm, so closing the
            ' new form goes through the frmContainer that wraps it.
            f.CloseClick = AddressOf c.CloseForm
            c.Text = "Rehab Buyer"
            ' Only the inner form is shown here. The container is set up around it through its
            ' constructor.
            f.Show()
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
        ' Clear runs before SetFields so the fields are emptied first and then filled again from
        ' Buyer, rather than mixing old and new values.
        Clear()
        SetFields()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        ' All save behavior, including validation and errors, lives in Save.
        Save()
    End Sub

    Private Sub itmResidenceDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmResidenceDelete.ItemClick
        ' Residence, employment, loan packet and criteria lists share the same DeleteEntities,
        ' NewEntity and OpenEntity calls, so these three-button groups behave alike.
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

    Private Sub itmReminderDay_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderDay.ItemClick
        ' The reminder view buttons only change how UiReminder1 lays out its reminders. They do
        ' not change the data.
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

    Private Sub itmReminderWorkWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderWorkWeek.ItemClick
        UiReminder1.ViewWorkWeek()
    End Sub

    ''' <summary>
    ''' Raised by the reminder control for a newly created reminder so it can be tied to this buyer.
    ''' </summary>
    Private Sub UiReminder1_NewReminder_Click(ByVal Reminder As Data.EntityClasses.ReminderEntity) Handles UiReminder1.NewReminder_Click
        Dim cr As New Data.EntityClasses.ContactreminderEntity
        ' The same ContactreminderEntity is added to both the reminder's and the buyer's
        ' Contactreminder collections, so the one object links the two records.
        Reminder.Contactreminder.Add(cr)
        Buyer.Contactreminder.Add(cr)

        ' This only clears the local variable. The link entity stays reachable through both
        ' collections.
        cr = Nothing
    End Sub

    Private Sub itmReminderWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderWeek.ItemClick
        UiReminder1.ViewWeek()
    End Sub


    Private Sub UiLoanPackets1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiLoanPackets1.ShowForm
        ' The opened form joins this window's MDI parent, so it shows in the same container as its
        ' siblings. If this form has no MDI parent, the value assigned is Nothing.
        frm.MdiParent = Me.MdiParent
        ' The caption is set by this window, not by the control that raised the event.
        frm.Text = "Loan Packet"
    End Sub


    Private Sub UiCalls1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiCalls1.OpenNote_Click
        ' Notes opened from the call list are captioned "Call Note" to tell them apart from the
        ' "Buyer Note" windows opened from the notes page below.
        frm.MdiParent = Me.MdiParent
        frm.Text = "Call Note"
    End Sub

    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Buyer Note"
    End Sub

    Private Sub UiBuyerCriteriaList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiBuyerCriteriaList1.ShowForm
        ' Criteria forms follow the same MDI and caption pattern as loan packets.
        frm.MdiParent = Me.MdiParent
        frm.Text = "Purchase Criteria"
    End Sub

    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        ' The Home page is selected first so the detail control is on the showing page while
        ' Customize runs.
        RibbonControl.SelectedPage = rpgHome
        UiRehabBuyerDetail1.Customize()
    End Sub


End Class
