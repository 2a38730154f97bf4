''' <summary>
''' A dialog that shows and edits the header and footer distance in millimetres, and whether the
''' first page has its own header and footer, on the TextControl held in tx. Load reads the current
''' values from tx, OK writes them back to tx and closes, and Cancel closes without changing
''' anything.
''' </summary>
Public Class dlgHeaderSettings

    ''' <summary>
    ''' The caller must assign this before the dialog loads, because Load reads from it at once.
    ''' </summary>
    Public tx As TXTextControl.TextControl
    ''' <summary>
    ''' Twips per millimetre, so 10 mm becomes 567 twips.
    ''' </summary>
    Private Const TWIPS2MM As Double = 56.7

	Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

		' Distance is in twips, so the millimetre value is converted and rounded to a whole twip.
		tx.HeadersAndFooters.GetItem(TXTextControl.HeaderFooterType.Header).Distance = Math.Round(updownHeader.Value * TWIPS2MM)
		tx.HeadersAndFooters.GetItem(TXTextControl.HeaderFooterType.Footer).Distance = Math.Round(updownFooter.Value * TWIPS2MM)

		If chkFirstPageDifferent.Checked Then
			
			' Added only when absent.
			If tx.HeadersAndFooters.GetItem(TXTextControl.HeaderFooterType.FirstPageHeader) Is Nothing Then
                tx.HeadersAndFooters.Add((TXTextControl.HeaderFooterType.FirstPageHeader))
			End If

			If tx.HeadersAndFooters.GetItem(TXTextControl.HeaderFooterType.FirstPageFooter) Is Nothing Then
                tx.HeadersAndFooters.Add((TXTextControl.HeaderFooterType.FirstPageFooter))
			End If

		Else
			
			' Removed only when present.
			If Not tx.HeadersAndFooters.GetItem(TXTextControl.HeaderFooterType.FirstPageHeader) Is Nothing Then
                tx.HeadersAndFooters.Remove((TXTextControl.HeaderFooterType.FirstPageHeader))
			End If

			If Not tx.HeadersAndFooters.GetItem(TXTextControl.HeaderFooterType.FirstPageFooter) Is Nothing Then
                tx.HeadersAndFooters.Remove((TXTextControl.HeaderFooterType.FirstPageFooter))
			End If

		End If

		Me.Close()
	End Sub

    Private Sub dlgHeaderSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		' Converts twips back to whole millimetres, so 567 shows as 10.
		updownHeader.Value = CInt(tx.HeadersAndFooters.GetItem(TXTextControl.HeaderFooterType.Header).Distance / TWIPS2MM)
		updownFooter.Value = CInt(tx.HeadersAndFooters.GetItem(TXTextControl.HeaderFooterType.Footer).Distance / TWIPS2MM)

        ' Only the first-page header decides the checkbox state.
        chkFirstPageDifferent.Checked = Not tx.HeadersAndFooters.GetItem(TXTextControl.HeaderFooterType.FirstPageHeader) Is Nothing
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
