Imports TXTextControl
Imports DevExpress.XtraEditors
Public Class dlgHyperLink

    ''' <summary>
    ''' Must be set by the caller before the dialog is shown, because Load and OK both use it
    ''' without a null check.
    ''' </summary>
    Public tx As TextControl

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click

        ' Both fields are required. On a missing entry the dialog stays open so the user can
        ' correct it.
        If txtLinkedText.Text = "" Then
            XtraMessageBox.Show("Hyperlink contains no text. Please enter the text to be shown as a hyperlink in the Linked Text field.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If txtLinkTo.Text = "" Then
            XtraMessageBox.Show("No target specified. Please enter a target URL in the Link To field.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' if the current selection is part of a hyperlink remove it first 
        Dim hyperLink As HyperTextLink = tx.HypertextLinks.GetItem()

        If hyperLink IsNot Nothing Then
            tx.HypertextLinks.Remove(hyperLink)
        End If

        ' create new hyperlink
        hyperLink = New HyperTextLink(txtLinkedText.Text, txtLinkTo.Text)

        ' replace current selection with some arbitrary text    
        tx.Selection.Text = "  "
        ' the hyperlink points to the preceeding character   
        tx.Selection.Start = tx.Selection.Start - 1
        tx.HypertextLinks.Add(hyperLink)
        tx.Selection.Start = tx.Selection.Start + 1

        ' select the hypertext link 
        tx.Selection.Start = hyperLink.Start - 1
        ' The formatting below applies to the current selection, so the selection has to span
        ' exactly the new link.
        tx.Selection.Length = hyperLink.Length

        If chkHighlight.Checked = True Then
            ' set underline to blue for hyperlink just as we all know it  
            tx.Selection.ForeColor = Color.Blue
            tx.Selection.Underline = FontUnderlineStyle.ColorSingle
        Else
            ' set underline to black color and dotted in order to let the hyperlink go unnoticed
            tx.Selection.ForeColor = Color.Black
            tx.Selection.Underline = FontUnderlineStyle.DottedColor
        End If

        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub dlgHyperLink_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A link under the cursor takes precedence over a plain selection. Reopening the dialog on
        ' a link therefore edits that link, since OK removes the old one.
        Dim hyperLink As HyperTextLink = tx.HypertextLinks.GetItem()

        If hyperLink IsNot Nothing Then
            ' if the cursor is in a hyperlink , place the linked text into the dialog 
            txtLinkedText.Text = hyperLink.Text
            txtLinkTo.Text = hyperLink.Target
        ElseIf tx.Selection.Length > 0 Then
            ' otherwise place the selection text (if any) into the dialog 
            txtLinkedText.Text = tx.Selection.Text
        End If
    End Sub
End Class
