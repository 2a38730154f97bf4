' Shows a lender's contact details in text boxes and lets the user pick another lender from a
' selection list. Assigning the Lender property, whether from the constructor or the list's
' Item_Selected event, refreshes every field from that entity.
Imports DevExpress.XtraEditors.Controls

Public Class dlgLenderInformation

    Sub New()
        InitializeComponent()

    End Sub

    Sub New(ByVal value As Data.EntityClasses.LenderEntity)
        InitializeComponent()

        Me.Lender = value
    End Sub

    Private _lender As Data.EntityClasses.LenderEntity
    Public Property Lender() As Data.EntityClasses.LenderEntity
        Get
            Return _lender
        End Get
        Set(ByVal value As Data.EntityClasses.LenderEntity)
            _lender = value

            ' SetFields reads every member through Lender, so the assigned value must not be
            ' Nothing.
            SetFields()
        End Set
    End Property

    Protected Sub SetFields()
        txtAddress.Text = Lender.Address
        txtCity.Text = Lender.City
        txtEmail.Text = Lender.Email
        txtFax.Text = Lender.Fax
        txtMobile.Text = Lender.Mobile
        txtPhone.Text = Lender.Phone
        txtState.Text = Lender.State
        txtWebsite.Text = Lender.Website
        txtWork.Text = Lender.Workphone
        txtZip.Text = Lender.Zip

        txtLender.Text = Lender.Companyname
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' On a modal dialog, setting DialogResult closes it and reports OK, so the caller can then
        ' read Lender.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' One list instance is reused on each button click, and WithEvents keeps its Item_Selected
    ''' event wired to this dialog.
    ''' </summary>
    Private WithEvents dlg As New dlgLenderSelectionList
    Private Sub txtLender_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtLender.ButtonClick
        dlg.ShowDialog()
    End Sub

    Private Sub dlg_Item_Selected(ByVal Item As SD.LLBLGen.Pro.ORMSupportClasses.IEntity2) Handles dlg.Item_Selected
        ' The cast requires the selected item to be a LenderEntity, and the property setter then
        ' repaints the fields.
        Lender = CType(Item, Data.EntityClasses.LenderEntity)
    End Sub
End Class
