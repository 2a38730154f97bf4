''' <summary>
''' Dialog that inserts a table into the text control held in tx, sized by the row and column spin
''' editors. On success it closes; if the insert throws, it shows the message and stays open.
''' </summary>
Public Class dlgInsertTable

    ''' <summary>
    ''' Must be assigned by the caller before OK is clicked; otherwise the call on it throws and is
    ''' reported as an error.
    ''' </summary>
    Public tx As TXTextControl.TextControl

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Try
            ' The spin limits of 1 to 10000 keep both counts positive, so Convert.ToInt32 cannot
            ' overflow.
            tx.Tables.Add(Convert.ToInt32(updownRows.Value), Convert.ToInt32(updownColumns.Value))
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(Me, ex.Message, "Error", MessageBoxButtons.OK)
            ' Skipping Close keeps the dialog open so the counts can be changed and retried.
            Exit Sub
        End Try

        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes without changing tx.
        Me.Close()
    End Sub

End Class
