Imports AlneLio.RealEstate.Data.EntityClasses

''' <summary>
''' Edits one ResidenceEntity of a buyer. The fields are written back only on OK, which is also
''' the only path that returns DialogResult.OK to the residence list.
''' </summary>
Public Class dlgResidence
    Dim Residence As ResidenceEntity

    Public Sub New(ByVal value As ResidenceEntity)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Residence = value
        SetFields()
    End Sub

    Protected Sub SetFields()
        With Residence
            txtAddress.Text = .Address
            txtCity.SelectedText = .City
            txtState.Text = .State
            txtZip.Text = .Zip
            txtCounty.Text = .County
            ' Date.MinValue means "no date", so the editor stays empty.
            If Not .Beginningdate.Equals(Date.MinValue) Then txtBeginningDate.EditValue = .Beginningdate
            If Not .Endingdate.Equals(Date.MinValue) Then txtEndingDate.EditValue = .Endingdate
            txtYearsLived.EditValue = .Yearslived
            txtMonthlyPayment.EditValue = .Monthlypayment
            chkRental.Checked = .Rental
            txtLandlordName.Text = .Landlordname
            txtLandlordContact.Text = .Landlordcontact
            txtLandlordPhone.Text = .Landlordphone
            txtLandlordFax.Text = .Landlordfax
        End With
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        With Residence
            .Address = txtAddress.Text
            .City = txtCity.SelectedText
            .State = txtState.Text
            .Zip = txtZip.Text
            .County = txtCounty.Text
            ' An empty date editor reads back as Date.MinValue, so an unset date round-trips.
            .Beginningdate = txtBeginningDate.EditValue
            .Endingdate = txtEndingDate.EditValue
            .Yearslived = CDec(txtYearsLived.EditValue)
            .Monthlypayment = CDec(txtMonthlyPayment.EditValue)
            .Rental = chkRental.Checked
            .Landlordname = txtLandlordName.Text
            .Landlordcontact = txtLandlordContact.Text
            .Landlordphone = txtLandlordPhone.Text
            .Landlordfax = txtLandlordFax.Text
            .Updatetimestamp = Date.Now
            .Updateuser = CurrentUser.GetCurrentUser.UserID
            If .IsNew Then .Createuser = CurrentUser.GetCurrentUser.UserID
        End With
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
