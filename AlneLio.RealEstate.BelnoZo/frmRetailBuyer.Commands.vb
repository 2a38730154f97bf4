' Routes ribbon commands for a retail buyer record to the embedded user controls that own each
' sub-area: calls, attached files, notes, residences, employment, loan packets, purchase criteria
' and reminders. SelectionPage brings forward the control that matches the selected ribbon page's
' caption, so page captions and its case labels must stay in step. The new, delete and close
' commands first hand off to a delegate the host may supply, and act locally only when that
' delegate is Nothing. Forms opened by child controls are moved under this form's MDI parent and
' given a caption naming their kind.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.Windows.Forms

Partial Public Class frmRetailBuyer
    Inherits frmDetail

    ''' <summary>
    ''' The Title argument is ignored; the caption of the ribbon's selected page is read instead. A
    ''' caption not listed here, such as one renamed in the designer, matches no case and leaves the
    ''' last control brought to the front still showing.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)
        Dim s As String = Me.RibbonControl.SelectedPage.Text
        Select Case s
            Case "Home"
                Me.UiRetailBuyerDetail1.BringToFront()
            Case "Calls"
                Me.UiCalls1.BringToFront()
            Case "Attached Files"
                Me.UiFiles1.BringToFront()
            Case "Notes"
                Me.UiNotes1.BringToFront()
            Case "Residence"
                Me.UiResidenceList1.BringToFront()
            Case "Employment"
                Me.UiEmploymentList1.BringToFront()
            Case "Loan Packet"
                Me.UiLoanPackets1.BringToFront()
            Case "Criteria"
                Me.UiBuyerCriteriaList1.BringToFront()
            Case "Reminders"
                Me.UiReminder1.BringToFront()
        End Select
    End Sub

    ''' <summary>
    ''' The call buttons forward straight to the calls control, and this form adds no confirmation,
    ''' selection check or save of its own.
    ''' </summary>
    Private Sub itmCallDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCallDelete.ItemClick
        UiCalls1.Delete()
    End Sub

    Private Sub itmCallNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCallNew.ItemClick
        UiCalls1.NewCall()
    End Sub

    Private Sub itmCallOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCallOpen.ItemClick
        UiCalls1.OpenCall()
    End Sub

    ''' <summary>
    ''' When the host has set Close_Click, closing is left entirely to that delegate and Me.Close is
    ''' not called. Otherwise the form closes itself.
    ''' </summary>
    Private Sub FormClose()
        If Not Me.Close_Click Is Nothing Then
            Me.Close_Click.Invoke(Me)
        Else
            Me.Close()
        End If
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        ' Only a Yes answer goes on; No returns with nothing deleted and the form left open.
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Buyer?", "Delete Confirm", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Try
                ' The host's delete delegate runs before the database delete, so it still sees the
                ' buyer present. If it or DeleteEntity throws, the Catch shows the full exception
                ' text and FormClose is skipped, so the form stays open on the buyer.
                If Not Me.DeleteEntity_Click Is Nothing Then Me.DeleteEntity_Click.Invoke(Buyer)
                ' The form is closed only after DeleteEntity returns without an exception.
                Database.DeleteEntity(Buyer)
                FormClose()
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Deletion Error.")
            End Try
        End If
    End Sub

    Private Sub itmFileDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileDelete.ItemClick
        UiFiles1.DeleteSelected()
    End Sub

    Private Sub itmFileNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileNew.ItemClick
        UiFiles1.NewFile()
    End Sub

    Private Sub itmFileOpenContent_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileOpenContent.ItemClick
        UiFiles1.OpenFile()
    End Sub

    Private Sub itmFileSaveAs_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmFileSaveAs.ItemClick
        UiFiles1.SaveAs()
    End Sub

    Private Sub itmNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        ' A host-supplied NewEntity_Click takes over creating the new buyer, and no form is built
        ' here.
        If Not Me.NewEntity_Click Is Nothing Then
            Me.NewEntity_Click.Invoke(Me)
        Else
            ' Otherwise a new form is built around a fresh BuyerEntity whose Discriminator is set
            ' to 0 before the form sees it, and the form is then wrapped in a frmContainer.
            Dim f As New frmRetailBuyer(New BuyerEntity With {.Discriminator = 0})
            Dim cont As New frmContainer(f)
            ' Wiring CloseClick to the container's CloseForm routes the new form's close command
            ' through its container.
            f.CloseClick = AddressOf cont.CloseForm
            cont.Text = "Retail Buyer"
            f.Show()
            ' Clearing f drops only the local reference; the form that was shown stays open.
            f = Nothing
        End If

    End Sub

    Private Sub itmNoteDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteDelete.ItemClick
        UiNotes1.Delete()
    End Sub

    Private Sub itmNoteNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteNew.ItemClick
        UiNotes1.NewNote()

    End Sub

    Private Sub itmNoteOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNoteOpen.ItemClick
        UiNotes1.OpenNote()

    End Sub

    Private Sub itmNotePrint_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNotePrint.ItemClick
        UiNotes1.PrintNote()

    End Sub

    Private Sub itmNotePrintPreview_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNotePrintPreview.ItemClick
        UiNotes1.PrintPreviewNote()
    End Sub

    Private Sub itmRefresh_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        ' Clear runs before SetFields, so the fields are emptied before they are filled again.
        ' Save is not called, so a refresh does not store edits.
        Clear()
        SetFields()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Save()
    End Sub

    Private Sub itmResidenceDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmResidenceDelete.ItemClick
        ' Residence, employment, loan packet and criteria lists share the same DeleteEntities,
        ' NewEntity and OpenEntity calls, and each button forwards to its own list control.
        Me.UiResidenceList1.DeleteEntities()

    End Sub

    Private Sub itmResidenceNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmResidenceNew.ItemClick
        Me.UiResidenceList1.NewEntity()

    End Sub

    Private Sub itmResidenceOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmResidenceOpen.ItemClick
        Me.UiResidenceList1.OpenEntity()

    End Sub

    Private Sub itmEmploymentDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmEmploymentDelete.ItemClick
        Me.UiEmploymentList1.DeleteEntities()

    End Sub

    Private Sub itmEmploymentNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmEmploymentNew.ItemClick
        Me.UiEmploymentList1.NewEntity()

    End Sub

    Private Sub itmEmploymentOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmEmploymentOpen.ItemClick
        Me.UiEmploymentList1.OpenEntity()

    End Sub

    Private Sub itmPacketDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPacketDelete.ItemClick
        Me.UiLoanPackets1.DeleteEntities()

    End Sub

    Private Sub itmPacketNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPacketNew.ItemClick
        Me.UiLoanPackets1.NewEntity()

    End Sub

    Private Sub itmPacketOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPacketOpen.ItemClick
        Me.UiLoanPackets1.OpenEntity()

    End Sub

    ''' <summary>
    ''' The criteria buttons follow the same forwarding pattern as the other lists and add no logic
    ''' here.
    ''' </summary>
    Private Sub itmCriteriaDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCriteriaDelete.ItemClick
        Me.UiBuyerCriteriaList1.DeleteEntities()
    End Sub

    Private Sub itmCriteriaNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCriteriaNew.ItemClick
        Me.UiBuyerCriteriaList1.NewEntity()
    End Sub

    Private Sub itmCriteriaOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCriteriaOpen.ItemClick
        Me.UiBuyerCriteriaList1.OpenEntity()
    End Sub

    ''' <summary>
    ''' The reminder view buttons only change how the reminder control shows its calendar; they do
    ''' not change the ribbon page or save anything.
    ''' </summary>
    Private Sub itmReminderDay_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderDay.ItemClick
        UiReminder1.ViewDay()
    End Sub

    Private Sub itmReminderDelete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderDelete.ItemClick
        UiReminder1.DeleteReminders()
    End Sub

    Private Sub itmReminderMonth_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderMonth.ItemClick
        UiReminder1.ViewMonth()
    End Sub

    Private Sub itmReminderNew_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderNew.ItemClick
        UiReminder1.NewReminder()
    End Sub

    Private Sub itmReminderOpen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderOpen.ItemClick
        UiReminder1.OpenReminder()
    End Sub

    Private Sub itmReminderPrint_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderPrint.ItemClick
        UiReminder1.Print()
    End Sub

    Private Sub itmReminderPrintPreview_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderPrintPreview.ItemClick
        UiReminder1.PrintPreview()
    End Sub

    Private Sub itmReminderTimeline_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderTimeline.ItemClick
        UiReminder1.ViewTimeline()
    End Sub

    Private Sub itmReminderWeek_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderWeek.ItemClick
        UiReminder1.ViewWeek()
    End Sub

    Private Sub itmReminderWorkWeek_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderWorkWeek.ItemClick
        UiReminder1.ViewWorkWeek()
    End Sub

    ''' <summary>
    ''' When the reminder control creates a reminder, one new ContactreminderEntity is added to both
    ''' the reminder's and the buyer's Contactreminder collections, which ties the reminder to this
    ''' buyer. Adding the same link object to both sides keeps the two collections pointing at one
    ''' record.
    ''' </summary>
    Private Sub UiReminder1_NewReminder_Click(ByVal Reminder As ReminderEntity) Handles UiReminder1.NewReminder_Click
        Dim c As New ContactreminderEntity
        Reminder.Contactreminder.Add(c)
        Buyer.Contactreminder.Add(c)
        ' Setting c to Nothing drops only the local variable; both collections keep the entity.
        c = Nothing
    End Sub

    ''' <summary>
    ''' Child forms join this form's MDI parent so they sit beside it, not inside it. If this form
    ''' has no MDI parent, MdiParent becomes Nothing and the child opens as a top-level window.
    ''' </summary>
    Private Sub UiLoanPackets1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiLoanPackets1.ShowForm
        frm.MdiParent = Me.MdiParent
        frm.Text = "Loan Packet"
    End Sub

    ''' <summary>
    ''' The caption here is what tells a buyer note window apart from a call note window, since both
    ''' come from OpenNote_Click events.
    ''' </summary>
    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Buyer Note"
    End Sub

    ''' <summary>
    ''' The calls control raises an event also named OpenNote_Click, and only the caption set here
    ''' marks its window as a call note.
    ''' </summary>
    Private Sub UiCalls1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiCalls1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Buyer Call Note"
    End Sub

    Private Sub itmClose_ItemClick1(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        FormClose()
    End Sub

    ''' <summary>
    ''' Criteria forms get the same MDI parenting as the other child forms, with their own caption.
    ''' </summary>
    Private Sub UiBuyerCriteriaList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiBuyerCriteriaList1.ShowForm
        frm.MdiParent = Me.MdiParent
        frm.Text = "Purchase Criteria"

    End Sub

    Private Sub itmCustomize_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        ' Switching the ribbon to the Home page first puts the user on the page for the detail
        ' control before Customize runs on it.
        RibbonControl.SelectedPage = Me.rpgHome
        Me.UiRetailBuyerDetail1.Customize()

    End Sub

End Class
