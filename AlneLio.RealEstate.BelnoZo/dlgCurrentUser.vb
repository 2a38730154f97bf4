' Edits the signed-in user's contact details in a dialog. The constructor fetches the user entity
' once and copies its fields into the text boxes. OK copies the boxes back onto that same entity
' and saves it. Cancel closes without touching the entity. After OK the dialog closes whether or
' not the save succeeded.
Imports DevExpress.XtraEditors
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data
Imports AlneLio.RealEstate.Data.EntityClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Imports AlneLio.RealEstate.Data.FactoryClasses
Imports AlneLio.RealEstate.Data.CollectionClasses

Public Class dlgCurrentUser

    ''' <summary>
    ''' The same instance is filled by the constructor, read by SetFields and written by
    ''' btnOK_Click.
    ''' </summary>
    Private Contact As UserEntity


    Public Sub New()
        MyBase.New()
        InitializeComponent()

        ' This must run before SetFields, which dereferences Contact.
        Contact = CurrentUser.GetCurrentUser.User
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
        txtZip.Text = Contact.Zip
        txtCompany.Text = Contact.Companyname
    End Sub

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
        Contact.Companyname = txtCompany.Text
        Contact.Zip = txtZip.Text
        'Play around with the entity until you need to commit to DB
        Try
            ' Only this call writes to the database; the assignments above change the in-memory
            ' entity alone.
            Database.SaveEntity(Contact)

        Catch ex As Exception
            ' The full exception text is shown, and then the dialog closes anyway.
            XtraMessageBox.Show(ex.ToString, "Save Error")
        End Try

        'Close dialog
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
