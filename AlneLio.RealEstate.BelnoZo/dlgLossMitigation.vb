Imports AlneLio.RealEstate.Data.EntityClasses

''' <summary>
''' Edits the loss mitigation contact of a lien. The fields are written back into the lien only on
''' OK; the lien is saved with its form.
''' </summary>
Public Class dlgLossMitigation
    Dim Lien As LienEntity

    Public Sub New(ByVal value As LienEntity)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Lien = value
        SetFields()
    End Sub

    Protected Sub SetFields()
        With Lien
            txtFullName.Text = .Lossmitigationfullname
            txtFirstName.Text = .Lossmitigationfirstname
            txtLastName.Text = .Lossmitigationlastname
            txtAddress.Text = .Lossmitigationaddress
            txtCity.SelectedText = .Lossmitigationcity
            txtState.Text = .Lossmitigationstate
            txtZip.Text = .Lossmitigationzip
            txtCounty.Text = .Lossmitigationcounty
            txtPhone.Text = .Lossmitigationphone
            txtFax.Text = .Lossmitigationfax
            txtMobile.Text = .Lossmitigationmobile
            txtEmail.Text = .Lossmitigationemail
        End With
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        With Lien
            .Lossmitigationfullname = txtFullName.Text
            .Lossmitigationfirstname = txtFirstName.Text
            .Lossmitigationlastname = txtLastName.Text
            .Lossmitigationaddress = txtAddress.Text
            .Lossmitigationcity = txtCity.SelectedText
            .Lossmitigationstate = txtState.Text
            .Lossmitigationzip = txtZip.Text
            .Lossmitigationcounty = txtCounty.Text
            .Lossmitigationphone = txtPhone.Text
            .Lossmitigationfax = txtFax.Text
            .Lossmitigationmobile = txtMobile.Text
            .Lossmitigationemail = txtEmail.Text
        End With
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
