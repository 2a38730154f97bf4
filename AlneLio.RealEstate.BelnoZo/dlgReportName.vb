''' <summary>
''' Dialog that edits a report entity's name, template type and description, writing the edits
''' straight into the entity the caller passed in.
''' </summary>
Public Class dlgReportName
    Private doc As New Data.EntityClasses.ReportEntity()
    Private WithEvents dlg As New dlgSelectionType(Data.Builder.SelectionTypeBuilder.ListType.ReportType)
    Public Sub New(ByVal item As Data.EntityClasses.ReportEntity)
        MyBase.New()
        InitializeComponent()

        ' Replaces the field initializer's placeholder with the caller's entity, so OK changes it
        ' in place.
        doc = item

        SetFields()
    End Sub

    Protected Sub SetFields()

        txtName.Text = doc.Name
        txtTemplateType.Text = doc.Reporttype
        txtDescription.Text = doc.Description

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Only an empty name is rejected; the dialog stays open and the error icon stays until a
        ' later OK succeeds.
        If txtName.Text = "" Then
            DevExpress.XtraEditors.XtraMessageBox.Show(Me, "Please provide a Report Name before Saving.", "Error", MessageBoxButtons.OK)
            ErrorProvider.SetError(txtName, "Report Name cannot be blank.")
            Exit Sub
        Else
            ErrorProvider.SetError(txtName, "")
        End If

        doc.Name = txtName.Text
        doc.Reporttype = txtTemplateType.Text
        doc.Description = txtDescription.Text

        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes without copying fields back, so the entity keeps its prior values.
        Me.Close()
    End Sub

    Private Sub txtTemplateType_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtTemplateType.ButtonClick

        dlg.ShowDialog()


    End Sub
    Private Sub dlg_Item_Selected(ByVal Item As Data.EntityClasses.SelectiontypeEntity) Handles dlg.Item_Selected
        ' A Nothing selection leaves the current template type unchanged.
        If Item Is Nothing Then
            Exit Sub
        End If

        txtTemplateType.Text = Item.Selectionvalue
    End Sub
End Class
