' Exposes a button-edit box's text as a material name, filled in from a selection dialog when its
' button is clicked.
Imports DevExpress.XtraEditors

Public Class uiMaterialTextButton

    Public Property MaterialName() As String
        Get
            Return txtMaterialName.Text
        End Get
        Set(ByVal Value As String)
            txtMaterialName.Text = Value
        End Set
    End Property


    Private Sub txtPropertyStyle_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtMaterialName.ButtonClick
        Dim dlg As New dlgMaterialSelection
        ' Only an OK result copies the chosen name; cancelling keeps the current text.
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.MaterialName = dlg.MaterialName
        End If
        ' Released here after either result.
        dlg.Dispose()
        dlg = Nothing
    End Sub
End Class
