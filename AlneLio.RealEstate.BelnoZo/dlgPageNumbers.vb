' A dialog that collects page-number options (two text fields, a number type and a placement),
' which the caller reads through the read-only properties after OK; any number type other than
' "Arabic" clears and disables the second field.
Imports DevExpress.XtraEditors
Imports TXTextControl
Public Class dlgPageNumbers

    Private tx As TXTextControl.TextControl

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Keeps the passed TextControl in tx; the parameterless constructor leaves tx Nothing.
    ''' </summary>
    Public Sub New(ByRef txcontrol As TextControl)
        InitializeComponent()
        tx = txcontrol
    End Sub

    Public ReadOnly Property FirstText() As String
        Get
            Return txtFirstField.Text
        End Get
    End Property

    Public ReadOnly Property SecondText() As String
        Get
            Return txtSecondField.Text
        End Get
    End Property

    Public ReadOnly Property NumberType() As String
        Get
            ' Assumes an item is selected, since the SelectedIndex is used directly to index
            ' Items.
            Return CStr(rdgNumberTypes.Properties.Items(rdgNumberTypes.SelectedIndex).Value)
        End Get
    End Property
    Public ReadOnly Property PlacementType() As String
        Get
            Return CStr(rbgPlacement.Properties.Items(rbgPlacement.SelectedIndex).Value)
        End Get
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Setting DialogResult closes a modal dialog and returns OK to the caller of ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub rdgNumberTypes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdgNumberTypes.SelectedIndexChanged
        If NumberType = "Arabic" Then
            txtSecondField.Enabled = True
        Else
            ' Clearing before disabling makes SecondText return an empty string for non-Arabic
            ' types.
            txtSecondField.Text = ""
            txtSecondField.Enabled = False
        End If
    End Sub
End Class
