''' <summary>
''' The CSV import wizard. The first page (FilePage) picks the file and the delimiter; the import
''' builder adds one mapping page per target (UIImportMapper) and drives the paging through the
''' button events. Finishing returns DialogResult.OK, cancelling DialogResult.Cancel.
''' </summary>
Public Class dlgImportWizard

    Public Event CancelButtonClicked(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event NextButtonClicked(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event PrevButtonClicked(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event FileChanged(ByVal value As String)
    Public Event DelimiterChanged(ByVal value As String)

    ' True while Next or Prev is handled; pages change only then while the wizard is shown.
    Private Navigating As Boolean

    ''' <summary>
    ''' The delimiter character for the chosen entry of cbDelimiter.
    ''' </summary>
    Private ReadOnly Property Delimiter() As String
        Get
            Select Case cbDelimiter.Text
                Case "Tab"
                    Return vbTab
                Case "Semicolon"
                    Return ";"
                Case "Pipe"
                    Return "|"
                Case Else
                    Return ","
            End Select
        End Get
    End Property

    Private Sub txtFile_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtFile.ButtonClick
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtFile.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If TabControl.SelectedTabPage Is FilePage Then
            ' The mapping pages read the file's header line, so the file must exist before leaving
            ' the first page. File and delimiter are reported here, once both are final.
            If Not System.IO.File.Exists(txtFile.Text) Then
                DevExpress.XtraEditors.XtraMessageBox.Show(Me, "Please select the file to be imported.", "Import", MessageBoxButtons.OK)
                Exit Sub
            End If
            RaiseEvent FileChanged(txtFile.Text)
            RaiseEvent DelimiterChanged(Delimiter)
        End If
        ' On the last page the builder closes the wizard, which must then report OK.
        If TabControl.TabPages.IndexOf(TabControl.SelectedTabPage) = TabControl.TabPages.Count - 1 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
        Navigating = True
        RaiseEvent NextButtonClicked(sender, e)
        Navigating = False
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        Navigating = True
        RaiseEvent PrevButtonClicked(sender, e)
        Navigating = False
    End Sub

    ''' <summary>
    ''' A click on a tab header would skip the page handling of Next and Prev, so it is refused.
    ''' </summary>
    Private Sub TabControl_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles TabControl.Selecting
        If Me.Visible AndAlso Not Navigating Then e.Cancel = True
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        RaiseEvent CancelButtonClicked(sender, e)
    End Sub

End Class
