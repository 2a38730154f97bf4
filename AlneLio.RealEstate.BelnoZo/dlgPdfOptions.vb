''' <summary>
''' Asks where the document is to be saved as PDF. OK is accepted only with a file name, which is
''' handed to the FileHandler for its SavePDF.
''' </summary>
Public Class dlgPdfOptions

    Private Handler As FileHandler

    Public Sub New(ByVal handler As FileHandler)
        InitializeComponent()
        Me.Handler = handler
        If handler.DocumentFileName <> "" Then txtFileName.Text = System.IO.Path.ChangeExtension(handler.DocumentFileName, ".pdf")
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Using dlg As New SaveFileDialog
            dlg.Filter = "PDF Files (*.pdf)|*.pdf"
            dlg.FileName = txtFileName.Text
            If dlg.ShowDialog(Me) = DialogResult.OK Then txtFileName.Text = dlg.FileName
        End Using
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If txtFileName.Text.Trim = "" Then Exit Sub
        Handler.PdfFileName = txtFileName.Text.Trim
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
