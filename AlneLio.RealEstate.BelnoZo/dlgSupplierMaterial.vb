' Dialog that edits a supplier material entity in place. The constructor copies the entity's
' fields into the text boxes. OK writes the box contents back onto that same entity and closes,
' while Cancel closes without touching it, so the caller reads any edits from the reference it
' passed in.
Imports AlneLio.RealEstate.Data.CollectionClasses
Imports AlneLio.RealEstate.Data.EntityClasses
Imports SD.LLBLGen.Pro.ORMSupportClasses
Imports AlneLio.RealEstate.Data.HelperClasses
Public Class dlgSupplierMaterial

    Private Material As SuppliermaterialEntity

    Public Sub New(ByVal value As SuppliermaterialEntity)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Material = value

        ' This runs after InitializeComponent because the controls must exist before they are
        ' filled.
        SetFields()
    End Sub


    Protected Sub SetFields()

        With Material
            txtCompanyName.Text = .Companyname
            txtCostPerUnit.EditValue = .Costperunit
            txtMaterialName.Text = .MaterialName
            txtSKU.Text = .Sku
            txtDescription.Text = .Shippingdescription
            txtCatalogNumber.Text = .Catalognumber
        End With
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        With Material
            .Companyname = txtCompanyName.Text
            ' CDec turns a Nothing EditValue into 0, but non-numeric text throws here, after the
            ' company name is already written and before the other fields are.
            .Costperunit = CDec(txtCostPerUnit.EditValue)
            .MaterialName = txtMaterialName.Text
            .Sku = txtSKU.Text
            .Shippingdescription = txtDescription.Text
            .Catalognumber = txtCatalogNumber.Text
        End With
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
