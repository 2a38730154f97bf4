' Edits a ContactEntity in a form: the constructor keeps the given entity and fills the boxes from
' its fields. The OK button copies the boxes back into that entity before closing, and Cancel
' closes without writing. Nothing is saved to a database here.
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.DatabaseSpecific

Public Class dlgContact
    ''' <summary>
    ''' The entity being edited; set once in the constructor, then read by SetFields and written by
    ''' the OK handler.
    ''' </summary>
    Dim Contact As ContactEntity

    Sub New(ByVal value As ContactEntity)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Contact = value
        ' Must run after InitializeComponent, because the text boxes it fills are created there.
        SetFields()
    End Sub

    Protected Sub SetFields()
        txtAddress.Text = Contact.Address
        txtCity.SelectedText = Contact.City
        txtContact.Text = Contact.Name
        txtFirstName.Text = Contact.Firstname
        txtLastName.Text = Contact.Lastname
        txtEmail.Text = Contact.Email
        txtFax.Text = Contact.Fax
        txtMobile.Text = Contact.Mobile
        txtPhone.Text = Contact.Phone
        txtState.Text = Contact.State
        txtWebsite.Text = Contact.Website
        txtWork.Text = Contact.Workphone
        txtZip.Text = Contact.Zip

    End Sub

    ''' <summary>
    ''' Writes each box back to the field SetFields loaded it from, then closes.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Contact.Address = txtAddress.Text
        Contact.City = txtCity.SelectedText
        Contact.Name = txtContact.Text
        Contact.Firstname = txtFirstName.Text
        Contact.Lastname = txtLastName.Text
        Contact.Email = txtEmail.Text
        Contact.Fax = txtFax.Text
        Contact.Mobile = txtMobile.Text
        Contact.Phone = txtPhone.Text
        Contact.State = txtState.Text
        Contact.Website = txtWebsite.Text
        Contact.Workphone = txtWork.Text
        Contact.Zip = txtZip.Text
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without touching the entity, so anything typed in the boxes is dropped.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
