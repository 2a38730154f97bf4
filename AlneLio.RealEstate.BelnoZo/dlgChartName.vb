''' <summary>
''' Edits a chart entity's name, type and description in a form. The constructor shows the caller's
''' entity in the text boxes, and OK writes the boxes back into that same entity before closing. The
''' type box is filled from a selection dialog through its Item_Selected event.
''' </summary>
Public Class dlgChartName

#Region " Class Member Declarations "
    ''' <summary>
    ''' This default instance is replaced by the constructor argument, so edits land on the caller's
    ''' object.
    ''' </summary>
    Private doc As New Data.EntityClasses.ChartEntity
    ''' <summary>
    ''' One selection dialog is created per form and reused on every button click; WithEvents lets
    ''' dlg_Item_Selected handle its event.
    ''' </summary>
    Private WithEvents dlg As New dlgSelectionType(Data.Builder.SelectionTypeBuilder.ListType.Chart)
#End Region

    Public Sub New(ByVal item As Data.EntityClasses.ChartEntity)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        doc = item

        SetFields()
    End Sub

    Protected Sub SetFields()
        Me.txtName.Text = doc.Name
        txtTemplateType.Text = doc.Charttype
        txtDescription.Text = doc.Description
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' A blank name stops the save, leaves the entity unchanged and keeps the form open.
        If Me.txtName.Text = "" Then
            DevExpress.XtraEditors.XtraMessageBox.Show(Me, "Please provide a Chart Name before Saving.", "Error", Windows.Forms.MessageBoxButtons.OK)
            ErrorProvider.SetError(Me.txtName, "Chart Name cannot be blank.")
            Exit Sub
        End If
        ' Clears any error left by an earlier blank-name attempt.
        ErrorProvider.SetError(Me.txtName, "")
        doc.Name = Me.txtName.Text
        doc.Charttype = txtTemplateType.Text
        doc.Description = txtDescription.Text
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes without writing, so the entity keeps its original values.
        Me.Close()
    End Sub

    Private Sub txtTemplateType_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtTemplateType.ButtonClick
        dlg.ShowDialog()
    End Sub

    Private Sub dlg_Item_Selected(ByVal Item As Data.EntityClasses.SelectiontypeEntity) Handles dlg.Item_Selected
        ' A Nothing selection leaves the current type text in place.
        If Item Is Nothing Then Exit Sub
        txtTemplateType.Text = Item.Selectionvalue
    End Sub

End Class
