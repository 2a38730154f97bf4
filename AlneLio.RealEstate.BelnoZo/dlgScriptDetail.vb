''' <summary>
''' Names a call script and files it under a category. Edits land on the caller's entity when Ok is
''' pressed; saving it is left to the caller.
''' </summary>
Public Class dlgScriptDetail
    Private Script As Data.EntityClasses.ScriptEntity
    ''' <summary>
    ''' The picker is built with this form but reads its stored values only when shown; WithEvents
    ''' routes its pick to dlg_Item_Selected.
    ''' </summary>
    Private WithEvents dlg As New dlgSelectionType(Data.Builder.SelectionTypeBuilder.ListType.ScriptCategory)

    Public Sub New(ByVal item As Data.EntityClasses.ScriptEntity)
        MyBase.New()
        InitializeComponent()

        Script = item

        txtName.Text = Script.Scriptname
        txtCategory.Text = Script.Category
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' A blank name stops here, so the entity stays untouched and the dialog stays open with
        ' the error mark on the name box.
        If txtName.Text = "" Then
            DevExpress.XtraEditors.XtraMessageBox.Show(Me, "Please provide a Script Name before Saving.", "Error", MessageBoxButtons.OK)
            ErrorProvider.SetError(txtName, "Script Name cannot be blank.")
            Exit Sub
        End If

        Script.Scriptname = txtName.Text
        Script.Category = txtCategory.Text

        ' Ok closes the form just as Cancel does; only the writes above tell them apart.
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub txtCategory_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtCategory.ButtonClick
        dlg.ShowDialog()
    End Sub

    Private Sub dlg_Item_Selected(ByVal Item As Data.EntityClasses.SelectiontypeEntity) Handles dlg.Item_Selected
        If Item Is Nothing Then Exit Sub
        ' Only the text box changes here; Script.Category takes it when Ok is pressed.
        txtCategory.Text = Item.Selectionvalue
    End Sub
End Class
