Imports AlneLio.RealEstate.Data.EntityClasses

''' <summary>
''' Edits one reminder; the entity is written only on OK.
''' </summary>
Public Class dlgReminder

    Private Reminder As ReminderEntity

    Public Sub New(ByVal value As ReminderEntity)
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Must follow InitializeComponent, which creates the editors.
        Reminder = value
        txtSubject.Text = Reminder.Subject
        txtLocation.Text = Reminder.Location
        txtStart.DateTime = Reminder.Startdate
        txtEnd.DateTime = Reminder.Enddate
        txtDescription.Text = Reminder.Description
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If txtSubject.Text.Trim = "" Then
            DevExpress.XtraEditors.XtraMessageBox.Show(Me, "Please provide a Subject for the Reminder.", "Error", MessageBoxButtons.OK)
            Exit Sub
        End If
        With Reminder
            .Subject = txtSubject.Text
            .Location = txtLocation.Text
            .Startdate = txtStart.DateTime
            ' An end before the start is taken as the start itself.
            .Enddate = If(txtEnd.DateTime < txtStart.DateTime, txtStart.DateTime, txtEnd.DateTime)
            .Description = txtDescription.Text
            .Updatetimestamp = Date.Now
        End With
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

End Class
