' Edits a template's name, type and description. The constructor keeps the given entity and copies
' its fields into text boxes. OK rejects a blank name, otherwise writes the boxes back onto that
' entity and closes. The type box's button opens a selection list whose Item_Selected event fills
' the box.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Public Class dlgDocumentName
    ''' <summary>
    ''' Replaced by the constructor argument; OK writes edits onto whatever this holds.
    ''' </summary>
    Private doc As New TemplateEntity
    ''' <summary>
    ''' One instance serves every button click; WithEvents routes its selection to
    ''' dlg_Item_Selected.
    ''' </summary>
    Private WithEvents dlg As New dlgSelectionType(Builder.SelectionTypeBuilder.ListType.Template)
    Public Sub New(ByVal Template As TemplateEntity)
        ' This method is called by the Microsoft Windows Form Designer.
        ' Do not move or change this method.
        InitializeComponent()
        ' Must precede SetFields, which reads doc.
        doc = Template
        SetFields()
    End Sub
    Protected Sub SetFields()
        txtName.Text = doc.Name
        txtTemplateType.Text = doc.Templatetype
        txtDescription.Text = doc.Description
    End Sub
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' An empty name stops here and leaves the entity unchanged.
        If txtName.Text = "" Then
            XtraMessageBox.Show(Me, "Please provide a Template Name before Saving.", "Error", MessageBoxButtons.OK)
            ErrorProvider.SetError(txtName, "Template Name cannot be blank.")
            Return
        Else
            ' Clears an error icon left by an earlier blank attempt.
            ErrorProvider.SetError(txtName, "")
        End If

        doc.Name = txtName.Text
        doc.Templatetype = txtTemplateType.Text
        doc.Description = txtDescription.Text
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub txtTemplateType_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtTemplateType.ButtonClick
        dlg.ShowDialog()
    End Sub

    Private Sub dlg_Item_Selected(ByVal Item As SelectiontypeEntity) Handles dlg.Item_Selected
        ' A Nothing selection keeps the current type text.
        If Item Is Nothing Then Exit Sub
        txtTemplateType.Text = Item.Selectionvalue
    End Sub
End Class
