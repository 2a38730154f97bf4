' Ribbon command handlers for the work-for-equity buyer detail form, each mapping a ribbon button
' to an action on one of the embedded panels for calls, files, notes, residences, employment, loan
' packets, criteria and reminders. SelectionPage brings the panel that matches the selected ribbon
' page to the front, so the page captions decide which panel the user sees. The close, delete and
' new commands check for optional callbacks (Close_Click, DeleteEntity_Click, NewEntity_Click)
' that a hosting container can set. Close and new hand the work to the host when a callback is set
' and otherwise act locally, while delete runs the callback and then always deletes. Handlers for
' panel events put child forms under the same MDI parent with a caption, and link new reminders to
' the current Buyer.
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.DatabaseSpecific

Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Public Class frmWorkEquity
    Inherits frmDetail

#Region "Selection Changed"

    ''' <summary>
    ''' Chooses the panel by the selected ribbon page's caption and ignores Title, so each Case
    ''' string must match a page caption exactly. A page whose caption is not listed leaves the
    ''' panel that was last brought to the front visible. BringToFront only raises the panel in
    ''' z-order and hides or disposes nothing.
    ''' </summary>
    Protected Overrides Sub SelectionPage(ByVal Title As String)
        Select Case RibbonControl.SelectedPage.Text
            Case "Home"
                UiWorkEquityBuyerDetail1.BringToFront()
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

#End Region

#Region "Calls"

    ''' <summary>
    ''' This handler and the other one-line button handlers below forward the click to the matching
    ''' panel method and add no checks of their own.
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

#End Region

#Region "Main"

    Private Sub itmClose_ItemClick1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmClose.ItemClick
        FormClose()
    End Sub

    ''' <summary>
    ''' Used by the Close button and by a successful delete. When a host has set Close_Click,
    ''' closing is left entirely to the host, which receives this form so it can also close its own
    ''' wrapper. Otherwise the form closes itself.
    ''' </summary>
    Private Sub FormClose()
        If Close_Click IsNot Nothing Then
            Close_Click.Invoke(Me)
        Else
            Me.Close()
        End If
    End Sub

    Private Sub itmDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmDelete.ItemClick
        ' Nothing is deleted unless the user answers Yes.
        If XtraMessageBox.Show(Me, "Are you sure you want to delete the Current Buyer?", "Delete Confirm", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            Try
                ' The host callback runs before the database delete, so it still sees the buyer
                ' while the buyer exists. If the callback throws, the delete and the close are
                ' both skipped and the error is shown.
                If DeleteEntity_Click IsNot Nothing Then
                    DeleteEntity_Click.Invoke(Buyer)
                End If
                ' If this delete throws, FormClose is never reached, so the form stays open on the
                ' same buyer and the full exception text is displayed.
                Database.DeleteEntity(Buyer)
                FormClose()
            Catch ex As Exception
                XtraMessageBox.Show(ex.ToString, "Deletion Error.")
            End Try
        End If
    End Sub

#End Region

#Region "Attachment"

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

#End Region

#Region "Note"

    Private Sub itmNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmNew.ItemClick
        ' When a host has set NewEntity_Click, it decides how the next buyer is created. Otherwise
        ' a new form is built and shown here.
        If NewEntity_Click IsNot Nothing Then
            NewEntity_Click.Invoke(Me)
        Else
            Dim frm As frmContainer
            ' The new form starts from a new, unsaved BuyerEntity that has its Discriminator set
            ' as shown.
            Dim frmBuyer As New frmWorkEquity(New BuyerEntity With {.Discriminator = 4})
            frm = New frmContainer(frmBuyer)
            ' Connects the detail form's close request to the container's CloseForm, so closing
            ' the buyer form also closes the container that wraps it.
            frmBuyer.CloseClick = New frmDetail.CloseForm(AddressOf frm.CloseForm)
            frm.Text = "Work for Equity Buyer"
            frmBuyer.Show()
            ' This only clears the local variable; the form that was shown stays open.
            frmBuyer = Nothing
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

#End Region

#Region "Refresh/Save"

    Private Sub itmRefresh_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmRefresh.ItemClick
        ' The editors are cleared before SetFields fills them again, so a refresh starts from
        ' empty controls instead of writing over the current values.
        Clear()
        SetFields()
    End Sub

    Private Sub itmSave_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmSave.ItemClick
        Save()
    End Sub

#End Region

#Region "Residence"

    Private Sub itmResidenceDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmResidenceDelete.ItemClick
        UiResidenceList1.DeleteEntities()
    End Sub

    Private Sub itmResidenceNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmResidenceNew.ItemClick
        UiResidenceList1.NewEntity()
    End Sub

    Private Sub itmResidenceOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmResidenceOpen.ItemClick
        UiResidenceList1.OpenEntity()
    End Sub

#End Region

#Region "Employment"

    Private Sub itmEmploymentDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmEmploymentDelete.ItemClick
        UiEmploymentList1.DeleteEntities()
    End Sub

    Private Sub itmEmploymentNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmEmploymentNew.ItemClick
        UiEmploymentList1.NewEntity()
    End Sub

    Private Sub itmEmploymentOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmEmploymentOpen.ItemClick
        UiEmploymentList1.OpenEntity()
    End Sub

#End Region

#Region "Loan Packets"

    Private Sub itmPacketDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPacketDelete.ItemClick
        UiLoanPackets1.DeleteEntities()
    End Sub

    Private Sub itmPacketNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPacketNew.ItemClick
        UiLoanPackets1.NewEntity()
    End Sub

    Private Sub itmPacketOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmPacketOpen.ItemClick
        UiLoanPackets1.OpenEntity()
    End Sub

#End Region

#Region "Criteria"

    Private Sub itmCriteriaDelete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCriteriaDelete.ItemClick
        UiBuyerCriteriaList1.DeleteEntities()
    End Sub

    Private Sub itmCriteriaNew_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCriteriaNew.ItemClick
        UiBuyerCriteriaList1.NewEntity()
    End Sub

    Private Sub itmCriteriaOpen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCriteriaOpen.ItemClick
        UiBuyerCriteriaList1.OpenEntity()
    End Sub

#End Region

#Region "Reminder"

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

    Private Sub itmReminderTimeline_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderTimeline.ItemClick
        UiReminder1.PrintPreview()
    End Sub

    Private Sub itmReminderWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderWeek.ItemClick
        UiReminder1.ViewWeek()
    End Sub

    Private Sub itmReminderWorkWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmReminderWorkWeek.ItemClick
        UiReminder1.ViewWorkWeek()
    End Sub

    ''' <summary>
    ''' One ContactreminderEntity joins the new reminder to this Buyer. It is added to both the
    ''' reminder's and the buyer's Contactreminder collections, so each side holds the link.
    ''' </summary>
    Private Sub UiReminder1_NewReminder_Click(ByVal Reminder As AlneLio.RealEstate.Data.EntityClasses.ReminderEntity) Handles UiReminder1.NewReminder_Click
        Dim cr As New ContactreminderEntity
        Reminder.Contactreminder.Add(cr)
        Buyer.Contactreminder.Add(cr)
        ' This drops only the local reference; the entity is still held by both collections.
        cr = Nothing
    End Sub

#End Region

    ''' <summary>
    ''' This handler and the three after it place the child form under this form's MDI parent, so
    ''' the child opens in the same MDI container. Each one also sets a caption that names the kind
    ''' of record.
    ''' </summary>
    Private Sub UiBuyerCriteriaList1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiBuyerCriteriaList1.ShowForm
        frm.MdiParent = Me.MdiParent
        frm.Text = "Purchase Criteria"
    End Sub

    Private Sub UiLoanPackets1_ShowForm(ByVal frm As System.Windows.Forms.Form) Handles UiLoanPackets1.ShowForm
        frm.MdiParent = Me.MdiParent
        frm.Text = "Loan Packet"
    End Sub

    Private Sub UiNotes1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiNotes1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Buyer Note"
    End Sub

    Private Sub UiCalls1_OpenNote_Click(ByVal frm As System.Windows.Forms.Form) Handles UiCalls1.OpenNote_Click
        frm.MdiParent = Me.MdiParent
        frm.Text = "Buyer Call Note"
    End Sub

    ''' <summary>
    ''' Switches the ribbon to the Home page first, which is the page SelectionPage maps to the
    ''' buyer detail panel, so the panel being customized is the one in view.
    ''' </summary>
    Private Sub itmCustomize_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles itmCustomize.ItemClick
        RibbonControl.SelectedPage = rpgHome
        UiWorkEquityBuyerDetail1.Customize()
    End Sub

End Class
