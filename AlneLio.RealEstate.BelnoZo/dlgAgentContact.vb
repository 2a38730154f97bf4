' Lets the user edit an agent's contact details by copying an AgentEntity's fields into text boxes
' and, on OK, copying the edited text back into that same entity. The constructor and the Agent
' setter both load the editors through SetFields, so the shown values always match the current
' entity. Cancel closes without writing anything back.
Imports AlneLio.RealEstate.Data.EntityClasses

Public Class dlgAgentContact

    ''' <summary>
    ''' This is the entity that the editors show and that OK writes into, so edits reach whatever
    ''' object the caller passed in.
    ''' </summary>
    Dim Contact As AgentEntity

    Public Sub New(ByVal value As AgentEntity)

        'This call is required by the designer
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        If value Is Nothing Then
            ' A Nothing argument gets a fresh entity, so SetFields and OK always have an object to
            ' work on.
            Me.Contact = New AgentEntity
        Else
            Me.Contact = value
        End If
        Me.SetFields()

    End Sub

    Public Property Agent() As AgentEntity
        Get
            Return Contact
        End Get
        Set(ByVal value As AgentEntity)
            ' The editors are refreshed when Agent is replaced, so OK writes back the values
            ' shown for the new entity.
            Contact = value
            If Contact IsNot Nothing Then Me.SetFields()
        End Set
    End Property

    ''' <summary>
    ''' This only reads the entity into the editors and leaves the entity unchanged.
    ''' </summary>
    Protected Sub SetFields()
        Me.txtCompany.Text = Contact.Companyname
        Me.txtAddress.Text = Contact.Address
        Me.txtCity.SelectedText = Contact.City
        Me.txtContact.Text = Contact.Name
        Me.txtFirstName.Text = Contact.Firstname
        Me.txtLastName.Text = Contact.Lastname
        Me.txtEmail.Text = Contact.Email
        Me.txtFax.Text = Contact.Fax
        Me.txtMobile.Text = Contact.Mobile
        Me.txtPhone.Text = Contact.Phone
        Me.txtState.Text = Contact.State
        Me.txtWebsite.Text = Contact.Website
        Me.txtWork.Text = Contact.Workphone
        Me.txtZip.Text = Contact.Zip
    End Sub

    ''' <summary>
    ''' This writes every editor back field by field before the dialog closes.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Contact.Companyname = Me.txtCompany.Text
        Contact.Address = Me.txtAddress.Text
        Contact.City = Me.txtCity.SelectedText
        Contact.Name = Me.txtContact.Text
        Contact.Firstname = Me.txtFirstName.Text
        Contact.Lastname = Me.txtLastName.Text
        Contact.Email = Me.txtEmail.Text
        Contact.Fax = Me.txtFax.Text
        Contact.Mobile = Me.txtMobile.Text
        Contact.Phone = Me.txtPhone.Text
        Contact.State = Me.txtState.Text
        Contact.Website = Me.txtWebsite.Text
        Contact.Workphone = Me.txtWork.Text
        Contact.Zip = Me.txtZip.Text

        Me.Close()

    End Sub

    ''' <summary>
    ''' This closes without copying any text, so the entity keeps its earlier values.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()


    End Sub

    Private Sub dlgAgentContact_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub
End Class
